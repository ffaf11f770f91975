Imports DevComponents.DotNetBar
Partial Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SaveExternalDialog = New System.Windows.Forms.SaveFileDialog
        Me.NavigationPane1Left = New DevComponents.DotNetBar.NavigationPane
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.ExpandablePanel5 = New DevComponents.DotNetBar.ExpandablePanel
        Me.BtnStopInternalRecycle = New DevComponents.DotNetBar.ButtonX
        Me.BtnStartInternalRecycle = New DevComponents.DotNetBar.ButtonX
        Me.IntRunTimesInternal = New DevComponents.Editors.IntegerInput
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.IntTimeInternalInternal = New DevComponents.Editors.IntegerInput
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.AdvTreeScene = New DevComponents.AdvTree.AdvTree
        Me.ColumnID = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader3 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnName = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector4 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.AdvTreeBatch = New DevComponents.AdvTree.AdvTree
        Me.ColumnHeader5 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader6 = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle7 = New DevComponents.DotNetBar.ElementStyle
        Me.ElementStyle8 = New DevComponents.DotNetBar.ElementStyle
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TimingOnOff = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.BtnStopExternalRecycle = New DevComponents.DotNetBar.ButtonX
        Me.BtnStartExternalRecycle = New DevComponents.DotNetBar.ButtonX
        Me.IntRunTimes = New DevComponents.Editors.IntegerInput
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.IntTimeInternal = New DevComponents.Editors.IntegerInput
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.AdvTreeRecord = New DevComponents.AdvTree.AdvTree
        Me.ColumnHeader10 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader11 = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector7 = New DevComponents.AdvTree.NodeConnector
        Me.ExpandablePanel6 = New DevComponents.DotNetBar.ExpandablePanel
        Me.BtnStopRecordRecycle = New DevComponents.DotNetBar.ButtonX
        Me.BtnStartRecordRecycle = New DevComponents.DotNetBar.ButtonX
        Me.IntRunTimesRecord = New DevComponents.Editors.IntegerInput
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.IntTimeInternalRecord = New DevComponents.Editors.IntegerInput
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BtnNavBatch = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel6 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.NavigationPanePanel7 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.NavigationPanePanel5 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.AdvTreeInternal = New DevComponents.AdvTree.AdvTree
        Me.NodeConnector3 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle
        Me.BtnNavInternal = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.AdvTreeExternal = New DevComponents.AdvTree.AdvTree
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader2 = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.AdvTreeIPResource = New DevComponents.AdvTree.AdvTree
        Me.ContextMenuSwitch = New DevComponents.DotNetBar.ContextMenuBar
        Me.ButtonSwitch = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitchSelect = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitch4Window = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitch4Channel = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitchChannelFirst = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitchChannelSecnod = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitchChannelThird = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSwitchChannelForth = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAddFont = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDloadAllDes = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDownloadSelDes = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAVArrayCycle = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartAVArrayCycle = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStopCycle = New DevComponents.DotNetBar.ButtonItem
        Me.BtnArrayCycleOption = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartAVArrayCycle1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartAVArrayCycle2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartAVArrayCycle3 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartAVArrayCycle4 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSceneCycle = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStartScene = New DevComponents.DotNetBar.ButtonItem
        Me.BtnStopScene = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSceneSet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnScene = New DevComponents.DotNetBar.ButtonItem
        Me.BtnWriteBatch = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSaveBatch = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChangeScenoName = New DevComponents.DotNetBar.ButtonItem
        Me.BtnExternalSource = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.ComExternalInput = New DevComponents.DotNetBar.ComboBoxItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ComboActiveWindow = New DevComponents.DotNetBar.ComboBoxItem
        Me.BtnWindowBottom = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnWindowAsLED = New DevComponents.DotNetBar.ButtonItem
        Me.BtnWindowAsNormal = New DevComponents.DotNetBar.ButtonItem
        Me.BtnLEDContent = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem
        Me.SliderItem1 = New DevComponents.DotNetBar.SliderItem
        Me.SliderItem3 = New DevComponents.DotNetBar.SliderItem
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem
        Me.SliderItem2 = New DevComponents.DotNetBar.SliderItem
        Me.ComboBoxItem2 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboBoxItem1 = New DevComponents.DotNetBar.ComboBoxItem
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnBatch = New DevComponents.DotNetBar.ButtonItem
        Me.BtnRunBatch = New DevComponents.DotNetBar.ButtonItem
        Me.TimingSet = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem43 = New DevComponents.DotNetBar.ButtonItem
        Me.DeleteTiming = New DevComponents.DotNetBar.ButtonItem
        Me.menuIPResource = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAddArea = New DevComponents.DotNetBar.ButtonItem
        Me.BtnEditArea = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDeleArea = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAddDevice = New DevComponents.DotNetBar.ButtonItem
        Me.menuSVideo = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.menuPipWindow = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem
        Me.menuIPEffect = New DevComponents.DotNetBar.ButtonItem
        Me.BtnIPDisplayMode = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnRecord = New DevComponents.DotNetBar.ButtonItem
        Me.BtnRunRecordFile = New DevComponents.DotNetBar.ButtonItem
        Me.deleteIPResource = New DevComponents.DotNetBar.ButtonItem
        Me.DeleteArea = New DevComponents.DotNetBar.ButtonItem
        Me.ModifiedArea = New DevComponents.DotNetBar.ButtonItem
        Me.AddCross = New DevComponents.DotNetBar.ButtonItem
        Me.NodeRoot = New DevComponents.AdvTree.Node
        Me.NodeConnector5 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle10 = New DevComponents.DotNetBar.ElementStyle
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BtnNavExternal = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.AdvTreeArray = New DevComponents.AdvTree.AdvTree
        Me.ColumnSN = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnDescription = New DevComponents.AdvTree.ColumnHeader
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.IntYunTai = New DevComponents.Editors.IntegerInput
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BtnNavArray = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.StatusBarMain = New DevComponents.DotNetBar.Bar
        Me.LabelStatus = New DevComponents.DotNetBar.LabelItem
        Me.ProgressBarDownLoad = New DevComponents.DotNetBar.ProgressBarItem
        Me.RibbonControlMain = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonRecord = New DevComponents.DotNetBar.RibbonBar
        Me.BtnStartRecord = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSaveRecord = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPort = New DevComponents.DotNetBar.RibbonBar
        Me.BtnPortSet = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnOpenPort = New DevComponents.DotNetBar.ButtonItem
        Me.BtnClosePort = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.BtnPowerOnAllDevice = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPowerOffAllDevice = New DevComponents.DotNetBar.ButtonItem
        Me.RibConnect = New DevComponents.DotNetBar.RibbonBar
        Me.BtnConnect = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanelSystem = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.BtnNewInternal = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSource = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceAV1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceAV2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceVGA = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceHDMI1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceHDMI2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceYPbPr = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSubSourceSVideo = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar
        Me.BtnMenu = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainMenu = New DevComponents.DotNetBar.ButtonItem
        Me.BtnLeftKey = New DevComponents.DotNetBar.ButtonItem
        Me.BtnRightKey = New DevComponents.DotNetBar.ButtonItem
        Me.BtnUpKey = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDownKey = New DevComponents.DotNetBar.ButtonItem
        Me.BtnFactoryKey = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSourceKey = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPictureSet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAdjustWindow = New DevComponents.DotNetBar.ButtonItem
        Me.Btn4WindowEffect = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChannelAll = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChannel1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChannel2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChannel3 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnChannel4 = New DevComponents.DotNetBar.ButtonItem
        Me.Btn12Channel = New DevComponents.DotNetBar.ButtonItem
        Me.ItemConVGAAuto = New DevComponents.DotNetBar.ItemContainer
        Me.BtnVGAPictureAuto = New DevComponents.DotNetBar.ButtonItem
        Me.BtnVGAColorAuto = New DevComponents.DotNetBar.ButtonItem
        Me.ItemCon43 = New DevComponents.DotNetBar.ItemContainer
        Me.Btn43On = New DevComponents.DotNetBar.ButtonItem
        Me.Btn43Off = New DevComponents.DotNetBar.ButtonItem
        Me.ItemConMargin = New DevComponents.DotNetBar.ItemContainer
        Me.BtnMarginON = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMarginOff = New DevComponents.DotNetBar.ButtonItem
        Me.ItemConFan = New DevComponents.DotNetBar.ItemContainer
        Me.BtnFanOn = New DevComponents.DotNetBar.ButtonItem
        Me.BtnFanOff = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.BtnMainSourceAV1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceAV2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceVGA = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceHDMI1 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceHDMI2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceYPbPr = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMainSourceSVIDEO = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.BtnSplit = New DevComponents.DotNetBar.ButtonItem
        Me.BtnRestore = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarSeniorInternal = New DevComponents.DotNetBar.RibbonBar
        Me.BtnPowerON = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPowerOnAll = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPowerOff = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPowerOffAll = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanelInternal = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonFactory = New DevComponents.DotNetBar.RibbonBar
        Me.BtnDriver = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDebug = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDecrption = New DevComponents.DotNetBar.ButtonItem
        Me.BtnManufactor = New DevComponents.DotNetBar.ButtonItem
        Me.BtnIPTest = New DevComponents.DotNetBar.ButtonItem
        Me.BaudRateSet = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem42 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonHelp = New DevComponents.DotNetBar.RibbonBar
        Me.BtnAbout = New DevComponents.DotNetBar.ButtonItem
        Me.BtnContent = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibDPHD = New DevComponents.DotNetBar.RibbonBar
        Me.BtnSelectHD = New DevComponents.DotNetBar.ButtonItem
        Me.BtnReHD = New DevComponents.DotNetBar.ButtonItem
        Me.RibDecode = New DevComponents.DotNetBar.RibbonBar
        Me.BtnDecodeInitalize = New DevComponents.DotNetBar.ButtonItem
        Me.CheVOD = New DevComponents.DotNetBar.CheckBoxItem
        Me.Rad4Window = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem
        Me.Rad9Window = New DevComponents.DotNetBar.CheckBoxItem
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem
        Me.BtnVODResource = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarExternalAdjust = New DevComponents.DotNetBar.RibbonBar
        Me.BtnExternalVGAPositionH = New DevComponents.DotNetBar.ButtonItem
        Me.BtnExternalMenu = New DevComponents.DotNetBar.ButtonItem
        Me.BtnExternalSet = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarExternal = New DevComponents.DotNetBar.RibbonBar
        Me.BtnSelectScreen = New DevComponents.DotNetBar.ButtonItem
        Me.BtnNewExternal = New DevComponents.DotNetBar.ButtonItem
        Me.BtnCloseAll = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSaveExternal = New DevComponents.DotNetBar.ButtonItem
        Me.Office2007StartButton2 = New DevComponents.DotNetBar.Office2007StartButton
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem54 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnNewArray = New DevComponents.DotNetBar.ButtonItem
        Me.BtnNewScene = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnUserSet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnSystemSet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDisplaySet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPicture = New DevComponents.DotNetBar.ButtonItem
        Me.BtnScreenSet = New DevComponents.DotNetBar.ButtonItem
        Me.BtnAutoOnOff = New DevComponents.DotNetBar.ButtonItem
        Me.BtnExternal = New DevComponents.DotNetBar.ButtonItem
        Me.BtnIPCamera = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDLP = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnExit = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabSystem = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabExternal = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabInternal = New DevComponents.DotNetBar.RibbonTabItem
        Me.BtnSwitchUser = New DevComponents.DotNetBar.ButtonItem
        Me.QatCustomizeItem2 = New DevComponents.DotNetBar.QatCustomizeItem
        Me.StyleManager2 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ColumnHeader7 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader4 = New DevComponents.AdvTree.ColumnHeader
        Me.ElementStyle9 = New DevComponents.DotNetBar.ElementStyle
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.AdvTree1 = New DevComponents.AdvTree.AdvTree
        Me.ColumnHeader8 = New DevComponents.AdvTree.ColumnHeader
        Me.ColumnHeader9 = New DevComponents.AdvTree.ColumnHeader
        Me.NodeConnector6 = New DevComponents.AdvTree.NodeConnector
        Me.ExpandablePanel4 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.IntegerInput2 = New DevComponents.Editors.IntegerInput
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.NavigationPane1Left.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ExpandablePanel5.SuspendLayout()
        CType(Me.IntRunTimesInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntTimeInternalInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvTreeScene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AdvTreeBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel3.SuspendLayout()
        CType(Me.IntRunTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntTimeInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.AdvTreeRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel6.SuspendLayout()
        CType(Me.IntRunTimesRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntTimeInternalRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanePanel3.SuspendLayout()
        CType(Me.AdvTreeInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanePanel2.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.AdvTreeExternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.AdvTreeIPResource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanePanel4.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.AdvTreeArray, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        CType(Me.IntYunTai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonControlMain.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanelSystem.SuspendLayout()
        Me.RibbonPanelInternal.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel4.SuspendLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipTitle = "MagicTunning"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "MagicTunning"
        Me.NotifyIcon1.Visible = True
        '
        'NavigationPane1Left
        '
        Me.NavigationPane1Left.ConfigureAddRemoveVisible = False
        Me.NavigationPane1Left.ConfigureItemVisible = False
        Me.NavigationPane1Left.ConfigureNavOptionsVisible = False
        Me.NavigationPane1Left.ConfigureShowHideVisible = False
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel4)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel6)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel7)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel5)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel3)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane1Left.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1Left.ItemPaddingBottom = 2
        Me.NavigationPane1Left.ItemPaddingTop = 2
        Me.NavigationPane1Left.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnNavBatch, Me.BtnNavExternal, Me.BtnNavInternal, Me.BtnNavArray})
        Me.NavigationPane1Left.Location = New System.Drawing.Point(5, 149)
        Me.NavigationPane1Left.Name = "NavigationPane1Left"
        Me.NavigationPane1Left.NavigationBarHeight = 137
        Me.NavigationPane1Left.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1Left.Size = New System.Drawing.Size(229, 490)
        Me.NavigationPane1Left.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPane1Left.TabIndex = 11
        '
        'NavigationPane1Left.TitlePanel
        '
        Me.NavigationPane1Left.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPane1Left.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1Left.TitlePanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1Left.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane1Left.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1Left.TitlePanel.Size = New System.Drawing.Size(227, 24)
        '
        '
        '
        Me.NavigationPane1Left.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1Left.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane1Left.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.NavigationPane1Left.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1Left.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1Left.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1Left.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1Left.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1Left.TitlePanel.TabIndex = 0
        Me.NavigationPane1Left.TitlePanel.Text = "预案管理"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPanePanel1.Controls.Add(Me.TabControl2)
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.BtnNavBatch
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(227, 488)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 2
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 1
        Me.TabControl2.Size = New System.Drawing.Size(227, 488)
        Me.TabControl2.TabIndex = 17
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(227, 462)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        Me.TabControlPanel4.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ExpandablePanel5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.AdvTreeScene, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(225, 460)
        Me.TableLayoutPanel3.TabIndex = 17
        '
        'ExpandablePanel5
        '
        Me.ExpandablePanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel5.Controls.Add(Me.BtnStopInternalRecycle)
        Me.ExpandablePanel5.Controls.Add(Me.BtnStartInternalRecycle)
        Me.ExpandablePanel5.Controls.Add(Me.IntRunTimesInternal)
        Me.ExpandablePanel5.Controls.Add(Me.LabelX7)
        Me.ExpandablePanel5.Controls.Add(Me.LabelX8)
        Me.ExpandablePanel5.Controls.Add(Me.IntTimeInternalInternal)
        Me.ExpandablePanel5.Controls.Add(Me.LabelX9)
        Me.ExpandablePanel5.Location = New System.Drawing.Point(3, 3)
        Me.ExpandablePanel5.Name = "ExpandablePanel5"
        Me.ExpandablePanel5.Size = New System.Drawing.Size(219, 129)
        '
        '
        '
        Me.ExpandablePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel5.Style.GradientAngle = 90
        Me.ExpandablePanel5.TabIndex = 19
        '
        '
        '
        Me.ExpandablePanel5.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel5.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel5.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel5.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel5.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel5.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel5.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel5.TitleText = "预案轮询"
        '
        'BtnStopInternalRecycle
        '
        Me.BtnStopInternalRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStopInternalRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnStopInternalRecycle.Enabled = False
        Me.BtnStopInternalRecycle.Location = New System.Drawing.Point(116, 91)
        Me.BtnStopInternalRecycle.Name = "BtnStopInternalRecycle"
        Me.BtnStopInternalRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStopInternalRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnStopInternalRecycle.TabIndex = 7
        Me.BtnStopInternalRecycle.Text = "结束轮询"
        '
        'BtnStartInternalRecycle
        '
        Me.BtnStartInternalRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStartInternalRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnStartInternalRecycle.Location = New System.Drawing.Point(12, 91)
        Me.BtnStartInternalRecycle.Name = "BtnStartInternalRecycle"
        Me.BtnStartInternalRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStartInternalRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnStartInternalRecycle.TabIndex = 6
        Me.BtnStartInternalRecycle.Text = "开始轮询"
        '
        'IntRunTimesInternal
        '
        '
        '
        '
        Me.IntRunTimesInternal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntRunTimesInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntRunTimesInternal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntRunTimesInternal.Location = New System.Drawing.Point(79, 59)
        Me.IntRunTimesInternal.MinValue = 0
        Me.IntRunTimesInternal.Name = "IntRunTimesInternal"
        Me.IntRunTimesInternal.ShowUpDown = True
        Me.IntRunTimesInternal.Size = New System.Drawing.Size(105, 21)
        Me.IntRunTimesInternal.TabIndex = 5
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(13, 61)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(66, 19)
        Me.LabelX7.TabIndex = 4
        Me.LabelX7.Text = "轮询次数："
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(190, 32)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(21, 19)
        Me.LabelX8.TabIndex = 3
        Me.LabelX8.Text = "秒"
        '
        'IntTimeInternalInternal
        '
        '
        '
        '
        Me.IntTimeInternalInternal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntTimeInternalInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntTimeInternalInternal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntTimeInternalInternal.Location = New System.Drawing.Point(79, 32)
        Me.IntTimeInternalInternal.MinValue = 2
        Me.IntTimeInternalInternal.Name = "IntTimeInternalInternal"
        Me.IntTimeInternalInternal.ShowUpDown = True
        Me.IntTimeInternalInternal.Size = New System.Drawing.Size(105, 21)
        Me.IntTimeInternalInternal.TabIndex = 2
        Me.IntTimeInternalInternal.Value = 60
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(13, 34)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(66, 19)
        Me.LabelX9.TabIndex = 1
        Me.LabelX9.Text = "时间间隔："
        '
        'AdvTreeScene
        '
        Me.AdvTreeScene.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeScene.AllowDrop = True
        Me.AdvTreeScene.AllowUserToResizeColumns = False
        Me.AdvTreeScene.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeScene.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeScene.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeScene.Columns.Add(Me.ColumnID)
        Me.AdvTreeScene.Columns.Add(Me.ColumnHeader3)
        Me.AdvTreeScene.Columns.Add(Me.ColumnName)
        Me.AdvTreeScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeScene.DoubleClickTogglesNode = False
        Me.AdvTreeScene.DragDropEnabled = False
        Me.AdvTreeScene.DragDropNodeCopyEnabled = False
        Me.AdvTreeScene.ExpandWidth = 10
        Me.AdvTreeScene.Location = New System.Drawing.Point(3, 138)
        Me.AdvTreeScene.Name = "AdvTreeScene"
        Me.AdvTreeScene.NodesConnector = Me.NodeConnector4
        Me.AdvTreeScene.NodeStyle = Me.ElementStyle4
        Me.AdvTreeScene.NodeStyleSelected = Me.ElementStyle6
        Me.AdvTreeScene.PathSeparator = ";"
        Me.AdvTreeScene.Size = New System.Drawing.Size(219, 319)
        Me.AdvTreeScene.Styles.Add(Me.ElementStyle4)
        Me.AdvTreeScene.Styles.Add(Me.ElementStyle5)
        Me.AdvTreeScene.Styles.Add(Me.ElementStyle6)
        Me.AdvTreeScene.TabIndex = 16
        Me.AdvTreeScene.Text = "AdvTree1"
        '
        'ColumnID
        '
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.Text = "编号"
        Me.ColumnID.Width.Absolute = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Name = "ColumnHeader3"
        Me.ColumnHeader3.Text = "存在"
        Me.ColumnHeader3.Width.Absolute = 50
        '
        'ColumnName
        '
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.Text = "名称"
        Me.ColumnName.Width.Absolute = 150
        '
        'NodeConnector4
        '
        Me.NodeConnector4.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle4
        '
        Me.ElementStyle4.Class = ""
        Me.ElementStyle4.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle6
        '
        Me.ElementStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ElementStyle6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.ElementStyle6.BackColorGradientAngle = 90
        Me.ElementStyle6.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderBottomWidth = 1
        Me.ElementStyle6.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle6.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderLeftWidth = 1
        Me.ElementStyle6.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderRightWidth = 1
        Me.ElementStyle6.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderTopWidth = 1
        Me.ElementStyle6.Class = ""
        Me.ElementStyle6.CornerDiameter = 4
        Me.ElementStyle6.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle6.Description = "Yellow"
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.ElementStyle6.PaddingBottom = 1
        Me.ElementStyle6.PaddingLeft = 1
        Me.ElementStyle6.PaddingRight = 1
        Me.ElementStyle6.PaddingTop = 1
        Me.ElementStyle6.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle5
        '
        Me.ElementStyle5.Class = ""
        Me.ElementStyle5.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle5.Name = "ElementStyle5"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "内置预案"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(227, 301)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 2
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.AdvTreeBatch, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ExpandablePanel3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(225, 299)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'AdvTreeBatch
        '
        Me.AdvTreeBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeBatch.AllowDrop = True
        Me.AdvTreeBatch.AllowUserToResizeColumns = False
        Me.AdvTreeBatch.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeBatch.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeBatch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeBatch.Columns.Add(Me.ColumnHeader5)
        Me.AdvTreeBatch.Columns.Add(Me.ColumnHeader6)
        Me.AdvTreeBatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeBatch.DoubleClickTogglesNode = False
        Me.AdvTreeBatch.DragDropEnabled = False
        Me.AdvTreeBatch.DragDropNodeCopyEnabled = False
        Me.AdvTreeBatch.ExpandWidth = 0
        Me.AdvTreeBatch.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AdvTreeBatch.Location = New System.Drawing.Point(3, 170)
        Me.AdvTreeBatch.Name = "AdvTreeBatch"
        Me.AdvTreeBatch.NodesConnector = Me.NodeConnector1
        Me.AdvTreeBatch.NodeStyle = Me.ElementStyle7
        Me.AdvTreeBatch.NodeStyleSelected = Me.ElementStyle8
        Me.AdvTreeBatch.PathSeparator = ";"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'AdvTreeBatch
        '
        Me.AdvTreeBatch.Size = New System.Drawing.Size(219, 324)
        Me.AdvTreeBatch.TabIndex = 17
        Me.AdvTreeBatch.Text = "AdvTree1"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Name = "ColumnHeader5"
        Me.ColumnHeader5.Text = "编号"
        Me.ColumnHeader5.Width.Absolute = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Name = "ColumnHeader6"
        Me.ColumnHeader6.Text = "文件"
        Me.ColumnHeader6.Width.Absolute = 150
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle7
        '
        Me.ElementStyle7.Class = ""
        Me.ElementStyle7.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle7.Name = "ElementStyle7"
        Me.ElementStyle7.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle8
        '
        Me.ElementStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ElementStyle8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.ElementStyle8.BackColorGradientAngle = 90
        Me.ElementStyle8.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderBottomWidth = 1
        Me.ElementStyle8.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle8.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderLeftWidth = 1
        Me.ElementStyle8.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderRightWidth = 1
        Me.ElementStyle8.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderTopWidth = 1
        Me.ElementStyle8.Class = ""
        Me.ElementStyle8.CornerDiameter = 4
        Me.ElementStyle8.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle8.Description = "Yellow"
        Me.ElementStyle8.Name = "ElementStyle8"
        Me.ElementStyle8.PaddingBottom = 1
        Me.ElementStyle8.PaddingLeft = 1
        Me.ElementStyle8.PaddingRight = 1
        Me.ElementStyle8.PaddingTop = 1
        Me.ElementStyle8.TextColor = System.Drawing.Color.Black
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel3.Controls.Add(Me.TimingOnOff)
        Me.ExpandablePanel3.Controls.Add(Me.ButtonX3)
        Me.ExpandablePanel3.Controls.Add(Me.BtnStopExternalRecycle)
        Me.ExpandablePanel3.Controls.Add(Me.BtnStartExternalRecycle)
        Me.ExpandablePanel3.Controls.Add(Me.IntRunTimes)
        Me.ExpandablePanel3.Controls.Add(Me.LabelX3)
        Me.ExpandablePanel3.Controls.Add(Me.LabelX2)
        Me.ExpandablePanel3.Controls.Add(Me.IntTimeInternal)
        Me.ExpandablePanel3.Controls.Add(Me.LabelX1)
        Me.ExpandablePanel3.Location = New System.Drawing.Point(3, 3)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(219, 161)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 18
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "预案轮询"
        '
        'TimingOnOff
        '
        Me.TimingOnOff.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.TimingOnOff.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.TimingOnOff.Location = New System.Drawing.Point(116, 125)
        Me.TimingOnOff.Name = "TimingOnOff"
        Me.TimingOnOff.Size = New System.Drawing.Size(98, 27)
        Me.TimingOnOff.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.TimingOnOff.TabIndex = 9
        Me.TimingOnOff.Text = "开启定时预案"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(12, 125)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(98, 27)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX3.TabIndex = 8
        Me.ButtonX3.Text = "查看定时预案"
        '
        'BtnStopExternalRecycle
        '
        Me.BtnStopExternalRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStopExternalRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnStopExternalRecycle.Enabled = False
        Me.BtnStopExternalRecycle.Location = New System.Drawing.Point(116, 91)
        Me.BtnStopExternalRecycle.Name = "BtnStopExternalRecycle"
        Me.BtnStopExternalRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStopExternalRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnStopExternalRecycle.TabIndex = 7
        Me.BtnStopExternalRecycle.Text = "结束轮询"
        '
        'BtnStartExternalRecycle
        '
        Me.BtnStartExternalRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStartExternalRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnStartExternalRecycle.Location = New System.Drawing.Point(12, 91)
        Me.BtnStartExternalRecycle.Name = "BtnStartExternalRecycle"
        Me.BtnStartExternalRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStartExternalRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnStartExternalRecycle.TabIndex = 6
        Me.BtnStartExternalRecycle.Text = "开始轮询"
        '
        'IntRunTimes
        '
        '
        '
        '
        Me.IntRunTimes.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntRunTimes.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntRunTimes.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntRunTimes.Location = New System.Drawing.Point(79, 59)
        Me.IntRunTimes.MinValue = 0
        Me.IntRunTimes.Name = "IntRunTimes"
        Me.IntRunTimes.ShowUpDown = True
        Me.IntRunTimes.Size = New System.Drawing.Size(105, 21)
        Me.IntRunTimes.TabIndex = 5
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(13, 61)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 19)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "轮询次数："
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(190, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(21, 19)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "秒"
        '
        'IntTimeInternal
        '
        '
        '
        '
        Me.IntTimeInternal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntTimeInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntTimeInternal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntTimeInternal.Location = New System.Drawing.Point(79, 32)
        Me.IntTimeInternal.MinValue = 2
        Me.IntTimeInternal.Name = "IntTimeInternal"
        Me.IntTimeInternal.ShowUpDown = True
        Me.IntTimeInternal.Size = New System.Drawing.Size(105, 21)
        Me.IntTimeInternal.TabIndex = 2
        Me.IntTimeInternal.Value = 60
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(13, 34)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 19)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "时间间隔："
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "预案文件"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.TabControlPanel8)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(227, 301)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 3
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.TableLayoutPanel4)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(1, 1)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(225, 299)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 3
        Me.TabControlPanel8.TabItem = Me.TabItem3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.AdvTreeRecord, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.ExpandablePanel6, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(223, 297)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'AdvTreeRecord
        '
        Me.AdvTreeRecord.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeRecord.AllowDrop = True
        Me.AdvTreeRecord.AllowUserToResizeColumns = False
        Me.AdvTreeRecord.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeRecord.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeRecord.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeRecord.Columns.Add(Me.ColumnHeader10)
        Me.AdvTreeRecord.Columns.Add(Me.ColumnHeader11)
        Me.AdvTreeRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeRecord.DoubleClickTogglesNode = False
        Me.AdvTreeRecord.DragDropEnabled = False
        Me.AdvTreeRecord.DragDropNodeCopyEnabled = False
        Me.AdvTreeRecord.ExpandWidth = 0
        Me.AdvTreeRecord.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AdvTreeRecord.Location = New System.Drawing.Point(3, 135)
        Me.AdvTreeRecord.Name = "AdvTreeRecord"
        Me.AdvTreeRecord.NodesConnector = Me.NodeConnector7
        Me.AdvTreeRecord.NodeStyle = Me.ElementStyle7
        Me.AdvTreeRecord.NodeStyleSelected = Me.ElementStyle8
        Me.AdvTreeRecord.PathSeparator = ";"
        Me.AdvTreeRecord.Size = New System.Drawing.Size(217, 322)
        Me.AdvTreeRecord.TabIndex = 17
        Me.AdvTreeRecord.Text = "AdvTree1"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Name = "ColumnHeader10"
        Me.ColumnHeader10.Text = "编号"
        Me.ColumnHeader10.Width.Absolute = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Name = "ColumnHeader11"
        Me.ColumnHeader11.Text = "文件"
        Me.ColumnHeader11.Width.Absolute = 150
        '
        'NodeConnector7
        '
        Me.NodeConnector7.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ExpandablePanel6
        '
        Me.ExpandablePanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel6.Controls.Add(Me.BtnStopRecordRecycle)
        Me.ExpandablePanel6.Controls.Add(Me.BtnStartRecordRecycle)
        Me.ExpandablePanel6.Controls.Add(Me.IntRunTimesRecord)
        Me.ExpandablePanel6.Controls.Add(Me.LabelX10)
        Me.ExpandablePanel6.Controls.Add(Me.LabelX11)
        Me.ExpandablePanel6.Controls.Add(Me.IntTimeInternalRecord)
        Me.ExpandablePanel6.Controls.Add(Me.LabelX12)
        Me.ExpandablePanel6.Location = New System.Drawing.Point(3, 3)
        Me.ExpandablePanel6.Name = "ExpandablePanel6"
        Me.ExpandablePanel6.Size = New System.Drawing.Size(217, 126)
        Me.ExpandablePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel6.Style.GradientAngle = 90
        Me.ExpandablePanel6.TabIndex = 18
        Me.ExpandablePanel6.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel6.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel6.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel6.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel6.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel6.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel6.TitleText = "预案轮询"
        '
        'BtnStopRecordRecycle
        '
        Me.BtnStopRecordRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStopRecordRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnStopRecordRecycle.Enabled = False
        Me.BtnStopRecordRecycle.Location = New System.Drawing.Point(116, 91)
        Me.BtnStopRecordRecycle.Name = "BtnStopRecordRecycle"
        Me.BtnStopRecordRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStopRecordRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnStopRecordRecycle.TabIndex = 7
        Me.BtnStopRecordRecycle.Text = "结束轮询"
        '
        'BtnStartRecordRecycle
        '
        Me.BtnStartRecordRecycle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStartRecordRecycle.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnStartRecordRecycle.Location = New System.Drawing.Point(12, 91)
        Me.BtnStartRecordRecycle.Name = "BtnStartRecordRecycle"
        Me.BtnStartRecordRecycle.Size = New System.Drawing.Size(98, 27)
        Me.BtnStartRecordRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnStartRecordRecycle.TabIndex = 6
        Me.BtnStartRecordRecycle.Text = "开始轮询"
        '
        'IntRunTimesRecord
        '
        '
        '
        '
        Me.IntRunTimesRecord.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntRunTimesRecord.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntRunTimesRecord.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntRunTimesRecord.Location = New System.Drawing.Point(79, 59)
        Me.IntRunTimesRecord.MinValue = 0
        Me.IntRunTimesRecord.Name = "IntRunTimesRecord"
        Me.IntRunTimesRecord.ShowUpDown = True
        Me.IntRunTimesRecord.Size = New System.Drawing.Size(105, 21)
        Me.IntRunTimesRecord.TabIndex = 5
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(13, 61)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(66, 19)
        Me.LabelX10.TabIndex = 4
        Me.LabelX10.Text = "轮询次数："
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(190, 32)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(21, 19)
        Me.LabelX11.TabIndex = 3
        Me.LabelX11.Text = "秒"
        '
        'IntTimeInternalRecord
        '
        '
        '
        '
        Me.IntTimeInternalRecord.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntTimeInternalRecord.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntTimeInternalRecord.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntTimeInternalRecord.Location = New System.Drawing.Point(79, 32)
        Me.IntTimeInternalRecord.MinValue = 2
        Me.IntTimeInternalRecord.Name = "IntTimeInternalRecord"
        Me.IntTimeInternalRecord.ShowUpDown = True
        Me.IntTimeInternalRecord.Size = New System.Drawing.Size(105, 21)
        Me.IntTimeInternalRecord.TabIndex = 2
        Me.IntTimeInternalRecord.Value = 60
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(13, 34)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(66, 19)
        Me.LabelX12.TabIndex = 1
        Me.LabelX12.Text = "时间间隔："
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "记录预案"
        '
        'BtnNavBatch
        '
        Me.BtnNavBatch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnNavBatch.Checked = True
        Me.BtnNavBatch.Image = My.Resources.Resources._9776210318589
        Me.BtnNavBatch.Name = "BtnNavBatch"
        Me.BtnNavBatch.OptionGroup = "navBar"
        Me.BtnNavBatch.Text = "预案管理"
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel6.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel6.Name = "NavigationPanePanel6"
        Me.NavigationPanePanel6.ParentItem = Nothing
        Me.NavigationPanePanel6.Size = New System.Drawing.Size(227, 351)
        Me.NavigationPanePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel6.Style.GradientAngle = 90
        Me.NavigationPanePanel6.TabIndex = 7
        '
        'NavigationPanePanel7
        '
        Me.NavigationPanePanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel7.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel7.Name = "NavigationPanePanel7"
        Me.NavigationPanePanel7.ParentItem = Nothing
        Me.NavigationPanePanel7.Size = New System.Drawing.Size(227, 351)
        Me.NavigationPanePanel7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel7.Style.GradientAngle = 90
        Me.NavigationPanePanel7.TabIndex = 8
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel5.Name = "NavigationPanePanel5"
        Me.NavigationPanePanel5.ParentItem = Nothing
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(227, 351)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.TabIndex = 6
        '
        'NavigationPanePanel3
        '
        Me.NavigationPanePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel3.Controls.Add(Me.AdvTreeInternal)
        Me.NavigationPanePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel3.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.BtnNavInternal
        Me.NavigationPanePanel3.Size = New System.Drawing.Size(227, 351)
        Me.NavigationPanePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel3.Style.GradientAngle = 90
        Me.NavigationPanePanel3.TabIndex = 4
        '
        'AdvTreeInternal
        '
        Me.AdvTreeInternal.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeInternal.AllowDrop = True
        Me.AdvTreeInternal.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeInternal.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeInternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeInternal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeInternal.Location = New System.Drawing.Point(0, 0)
        Me.AdvTreeInternal.Name = "AdvTreeInternal"
        Me.AdvTreeInternal.NodesConnector = Me.NodeConnector3
        Me.AdvTreeInternal.NodeStyle = Me.ElementStyle3
        Me.AdvTreeInternal.PathSeparator = ";"
        Me.AdvTreeInternal.Size = New System.Drawing.Size(227, 351)
        Me.AdvTreeInternal.Styles.Add(Me.ElementStyle3)
        Me.AdvTreeInternal.TabIndex = 16
        Me.AdvTreeInternal.Text = "AdvTree1"
        '
        'NodeConnector3
        '
        Me.NodeConnector3.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle3
        '
        Me.ElementStyle3.Class = ""
        Me.ElementStyle3.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.TextColor = System.Drawing.SystemColors.ControlText
        '
        'BtnNavInternal
        '
        Me.BtnNavInternal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnNavInternal.Image = My.Resources.Resources._9776009845924
        Me.BtnNavInternal.Name = "BtnNavInternal"
        Me.BtnNavInternal.OptionGroup = "navBar"
        Me.BtnNavInternal.Text = "内置拼接器"
        Me.BtnNavInternal.Visible = False
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel2.Controls.Add(Me.TabControl3)
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.BtnNavExternal
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(227, 351)
        Me.NavigationPanePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel2.Style.GradientAngle = 90
        Me.NavigationPanePanel2.TabIndex = 3
        '
        'TabControl3
        '
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel5)
        Me.TabControl3.Controls.Add(Me.TabControlPanel6)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(0, 0)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(227, 351)
        Me.TabControl3.TabIndex = 16
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLine
        Me.TabControl3.Tabs.Add(Me.TabItem5)
        Me.TabControl3.Tabs.Add(Me.TabItem6)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.AdvTreeExternal)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(227, 325)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'AdvTreeExternal
        '
        Me.AdvTreeExternal.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeExternal.AllowDrop = True
        Me.AdvTreeExternal.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeExternal.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeExternal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeExternal.Columns.Add(Me.ColumnHeader1)
        Me.AdvTreeExternal.Columns.Add(Me.ColumnHeader2)
        Me.AdvTreeExternal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeExternal.DoubleClickTogglesNode = False
        Me.AdvTreeExternal.DragDropNodeCopyEnabled = False
        Me.AdvTreeExternal.ExpandWidth = 10
        Me.AdvTreeExternal.Location = New System.Drawing.Point(1, 1)
        Me.AdvTreeExternal.Name = "AdvTreeExternal"
        Me.AdvTreeExternal.NodesConnector = Me.NodeConnector2
        Me.AdvTreeExternal.NodeStyle = Me.ElementStyle2
        Me.AdvTreeExternal.PathSeparator = ";"
        Me.AdvTreeExternal.Size = New System.Drawing.Size(225, 323)
        Me.AdvTreeExternal.Styles.Add(Me.ElementStyle2)
        Me.AdvTreeExternal.TabIndex = 15
        Me.AdvTreeExternal.Text = "AdvTree1"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.SortingEnabled = False
        Me.ColumnHeader1.Text = "输入"
        Me.ColumnHeader1.Width.Absolute = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Name = "ColumnHeader2"
        Me.ColumnHeader2.SortingEnabled = False
        Me.ColumnHeader2.Text = "描述"
        Me.ColumnHeader2.Width.Absolute = 150
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle2
        '
        Me.ElementStyle2.Class = ""
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.TextColor = System.Drawing.SystemColors.ControlText
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "信号"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.AdvTreeIPResource)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(227, 325)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'AdvTreeIPResource
        '
        Me.AdvTreeIPResource.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeIPResource.AllowDrop = True
        Me.AdvTreeIPResource.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTreeIPResource.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeIPResource.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeIPResource.ContextMenuBar = Me.ContextMenuSwitch
        Me.AdvTreeIPResource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeIPResource.DoubleClickTogglesNode = False
        Me.AdvTreeIPResource.ExpandWidth = 10
        Me.AdvTreeIPResource.Location = New System.Drawing.Point(1, 1)
        Me.AdvTreeIPResource.Name = "AdvTreeIPResource"
        Me.AdvTreeIPResource.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.NodeRoot})
        Me.AdvTreeIPResource.NodesConnector = Me.NodeConnector5
        Me.AdvTreeIPResource.NodeStyle = Me.ElementStyle10
        Me.AdvTreeIPResource.PathSeparator = ";"
        Me.AdvTreeIPResource.Size = New System.Drawing.Size(225, 323)
        Me.AdvTreeIPResource.Styles.Add(Me.ElementStyle10)
        Me.AdvTreeIPResource.TabIndex = 17
        Me.AdvTreeIPResource.Text = "AdvTree1"
        '
        'ContextMenuSwitch
        '
        Me.ContextMenuSwitch.AntiAlias = True
        Me.ContextMenuSwitch.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonSwitch, Me.BtnScene, Me.BtnExternalSource, Me.BtnBatch, Me.menuIPResource, Me.menuSVideo, Me.menuPipWindow, Me.menuIPEffect, Me.BtnRecord, Me.deleteIPResource})
        Me.ContextMenuSwitch.Location = New System.Drawing.Point(254, 180)
        Me.ContextMenuSwitch.Name = "ContextMenuSwitch"
        Me.ContextMenuSwitch.Size = New System.Drawing.Size(1064, 27)
        Me.ContextMenuSwitch.Stretch = True
        Me.ContextMenuSwitch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuSwitch.TabIndex = 15
        Me.ContextMenuSwitch.TabStop = False
        Me.ContextMenuSwitch.Text = "ContextMenuSwitch"
        '
        'ButtonSwitch
        '
        Me.ButtonSwitch.AutoExpandOnClick = True
        Me.ButtonSwitch.Name = "ButtonSwitch"
        Me.ButtonSwitch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSwitchSelect, Me.BtnSwitch4Window, Me.ButtonItem3, Me.BtnAVArrayCycle, Me.BtnSceneCycle})
        Me.ButtonSwitch.Text = "ButtonItem6"
        '
        'BtnSwitchSelect
        '
        Me.BtnSwitchSelect.Name = "BtnSwitchSelect"
        Me.BtnSwitchSelect.Text = "切换到选中屏幕"
        '
        'BtnSwitch4Window
        '
        Me.BtnSwitch4Window.Name = "BtnSwitch4Window"
        Me.BtnSwitch4Window.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnSwitch4Channel, Me.BtnSwitchChannelFirst, Me.BtnSwitchChannelSecnod, Me.BtnSwitchChannelThird, Me.BtnSwitchChannelForth})
        Me.BtnSwitch4Window.Text = "切换到4画面"
        '
        'BtnSwitch4Channel
        '
        Me.BtnSwitch4Channel.Name = "BtnSwitch4Channel"
        Me.BtnSwitch4Channel.Text = "切换到所有通道"
        '
        'BtnSwitchChannelFirst
        '
        Me.BtnSwitchChannelFirst.Name = "BtnSwitchChannelFirst"
        Me.BtnSwitchChannelFirst.Text = "切换到第1通道"
        '
        'BtnSwitchChannelSecnod
        '
        Me.BtnSwitchChannelSecnod.Name = "BtnSwitchChannelSecnod"
        Me.BtnSwitchChannelSecnod.Text = "切换到第2通道"
        '
        'BtnSwitchChannelThird
        '
        Me.BtnSwitchChannelThird.Name = "BtnSwitchChannelThird"
        Me.BtnSwitchChannelThird.Text = "切换到第3通道"
        '
        'BtnSwitchChannelForth
        '
        Me.BtnSwitchChannelForth.Name = "BtnSwitchChannelForth"
        Me.BtnSwitchChannelForth.Text = "切换到第4通道"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnAddFont, Me.BtnDloadAllDes, Me.BtnDownloadSelDes})
        Me.ButtonItem3.Text = "视频矩阵文字叠加"
        '
        'BtnAddFont
        '
        Me.BtnAddFont.Name = "BtnAddFont"
        Me.BtnAddFont.Text = "菜单显示控制"
        '
        'BtnDloadAllDes
        '
        Me.BtnDloadAllDes.Name = "BtnDloadAllDes"
        Me.BtnDloadAllDes.Text = "下载所有通道描述"
        '
        'BtnDownloadSelDes
        '
        Me.BtnDownloadSelDes.Name = "BtnDownloadSelDes"
        Me.BtnDownloadSelDes.Text = "下载该通道描述"
        '
        'BtnAVArrayCycle
        '
        Me.BtnAVArrayCycle.Name = "BtnAVArrayCycle"
        Me.BtnAVArrayCycle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnStartAVArrayCycle, Me.BtnStopCycle, Me.BtnArrayCycleOption, Me.BtnStartAVArrayCycle1, Me.BtnStartAVArrayCycle2, Me.BtnStartAVArrayCycle3, Me.BtnStartAVArrayCycle4})
        Me.BtnAVArrayCycle.Text = "矩阵通道轮切"
        '
        'BtnStartAVArrayCycle
        '
        Me.BtnStartAVArrayCycle.Name = "BtnStartAVArrayCycle"
        Me.BtnStartAVArrayCycle.Tag = "-1"
        Me.BtnStartAVArrayCycle.Text = "开始所有通道轮切"
        '
        'BtnStopCycle
        '
        Me.BtnStopCycle.Name = "BtnStopCycle"
        Me.BtnStopCycle.Text = "结束轮切"
        '
        'BtnArrayCycleOption
        '
        Me.BtnArrayCycleOption.Name = "BtnArrayCycleOption"
        Me.BtnArrayCycleOption.Text = "轮切设置"
        '
        'BtnStartAVArrayCycle1
        '
        Me.BtnStartAVArrayCycle1.Name = "BtnStartAVArrayCycle1"
        Me.BtnStartAVArrayCycle1.Tag = "0"
        Me.BtnStartAVArrayCycle1.Text = "开始1通道轮切"
        '
        'BtnStartAVArrayCycle2
        '
        Me.BtnStartAVArrayCycle2.Name = "BtnStartAVArrayCycle2"
        Me.BtnStartAVArrayCycle2.Tag = "1"
        Me.BtnStartAVArrayCycle2.Text = "开始2通道轮切"
        '
        'BtnStartAVArrayCycle3
        '
        Me.BtnStartAVArrayCycle3.Name = "BtnStartAVArrayCycle3"
        Me.BtnStartAVArrayCycle3.Tag = "2"
        Me.BtnStartAVArrayCycle3.Text = "开始3通道轮切"
        '
        'BtnStartAVArrayCycle4
        '
        Me.BtnStartAVArrayCycle4.Name = "BtnStartAVArrayCycle4"
        Me.BtnStartAVArrayCycle4.Tag = "3"
        Me.BtnStartAVArrayCycle4.Text = "开始4通道轮切"
        '
        'BtnSceneCycle
        '
        Me.BtnSceneCycle.Name = "BtnSceneCycle"
        Me.BtnSceneCycle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnStartScene, Me.BtnStopScene, Me.BtnSceneSet})
        Me.BtnSceneCycle.Text = "矩阵预案轮切"
        '
        'BtnStartScene
        '
        Me.BtnStartScene.Name = "BtnStartScene"
        Me.BtnStartScene.Text = "开始轮切"
        '
        'BtnStopScene
        '
        Me.BtnStopScene.Name = "BtnStopScene"
        Me.BtnStopScene.Text = "结束轮切"
        '
        'BtnSceneSet
        '
        Me.BtnSceneSet.Name = "BtnSceneSet"
        Me.BtnSceneSet.Text = "轮切设置"
        '
        'BtnScene
        '
        Me.BtnScene.AutoExpandOnClick = True
        Me.BtnScene.Name = "BtnScene"
        Me.BtnScene.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnWriteBatch, Me.BtnSaveBatch, Me.BtnChangeScenoName})
        Me.BtnScene.Text = "ButtonItem6"
        '
        'BtnWriteBatch
        '
        Me.BtnWriteBatch.Name = "BtnWriteBatch"
        Me.BtnWriteBatch.Text = "调入该预案"
        '
        'BtnSaveBatch
        '
        Me.BtnSaveBatch.Name = "BtnSaveBatch"
        Me.BtnSaveBatch.Text = "保存当前状态为预案"
        '
        'BtnChangeScenoName
        '
        Me.BtnChangeScenoName.Name = "BtnChangeScenoName"
        Me.BtnChangeScenoName.Text = "更改名称"
        '
        'BtnExternalSource
        '
        Me.BtnExternalSource.AutoExpandOnClick = True
        Me.BtnExternalSource.Name = "BtnExternalSource"
        Me.BtnExternalSource.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.BtnWindowBottom, Me.ButtonItem6, Me.ButtonItem25, Me.ButtonItem26})
        Me.BtnExternalSource.Text = "ButtonItem1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
    End Sub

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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.AdvTree1, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'AdvTree1
        '
        Me.AdvTree1.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree1.AllowDrop = True
        Me.AdvTree1.AllowUserToResizeColumns = False
        Me.AdvTree1.BackColor = System.Drawing.SystemColors.InactiveBorder
        '
        '
        '
        Me.AdvTree1.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree1.Columns.Add(Me.ColumnHeader8)
        Me.AdvTree1.Columns.Add(Me.ColumnHeader9)
        Me.AdvTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree1.DoubleClickTogglesNode = False
        Me.AdvTree1.DragDropEnabled = False
        Me.AdvTree1.DragDropNodeCopyEnabled = False
        Me.AdvTree1.ExpandWidth = 0
        Me.AdvTree1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AdvTree1.Location = New System.Drawing.Point(3, 23)
        Me.AdvTree1.Name = "AdvTree1"
        Me.AdvTree1.NodesConnector = Me.NodeConnector6
        Me.AdvTree1.NodeStyle = Me.ElementStyle7
        Me.AdvTree1.NodeStyleSelected = Me.ElementStyle8
        Me.AdvTree1.PathSeparator = ";"
        Me.AdvTree1.Size = New System.Drawing.Size(194, 74)
        Me.AdvTree1.TabIndex = 17
        Me.AdvTree1.Text = "AdvTree1"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Name = "ColumnHeader8"
        Me.ColumnHeader8.Text = "编号"
        Me.ColumnHeader8.Width.Absolute = 50
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Name = "ColumnHeader9"
        Me.ColumnHeader9.Text = "文件"
        Me.ColumnHeader9.Width.Absolute = 150
        '
        'NodeConnector6
        '
        Me.NodeConnector6.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ExpandablePanel4
        '
        Me.ExpandablePanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel4.Controls.Add(Me.ButtonX1)
        Me.ExpandablePanel4.Controls.Add(Me.ButtonX2)
        Me.ExpandablePanel4.Controls.Add(Me.IntegerInput1)
        Me.ExpandablePanel4.Controls.Add(Me.LabelX4)
        Me.ExpandablePanel4.Controls.Add(Me.LabelX5)
        Me.ExpandablePanel4.Controls.Add(Me.IntegerInput2)
        Me.ExpandablePanel4.Controls.Add(Me.LabelX6)
        Me.ExpandablePanel4.Location = New System.Drawing.Point(3, 3)
        Me.ExpandablePanel4.Name = "ExpandablePanel4"
        Me.ExpandablePanel4.Size = New System.Drawing.Size(219, 126)
        Me.ExpandablePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel4.Style.GradientAngle = 90
        Me.ExpandablePanel4.TabIndex = 18
        Me.ExpandablePanel4.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel4.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel4.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel4.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel4.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel4.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel4.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel4.TitleText = "预案轮询"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Enabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(116, 91)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(98, 27)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 7
        Me.ButtonX1.Text = "结束轮询"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(12, 91)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(98, 27)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "开始轮询"
        '
        'IntegerInput1
        '
        '
        '
        '
        Me.IntegerInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntegerInput1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntegerInput1.Location = New System.Drawing.Point(79, 59)
        Me.IntegerInput1.MinValue = 0
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ShowUpDown = True
        Me.IntegerInput1.Size = New System.Drawing.Size(105, 21)
        Me.IntegerInput1.TabIndex = 5
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(13, 61)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(66, 19)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "轮询次数："
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(190, 32)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(21, 19)
        Me.LabelX5.TabIndex = 3
        Me.LabelX5.Text = "秒"
        '
        'IntegerInput2
        '
        '
        '
        '
        Me.IntegerInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntegerInput2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntegerInput2.Location = New System.Drawing.Point(79, 32)
        Me.IntegerInput2.MinValue = 2
        Me.IntegerInput2.Name = "IntegerInput2"
        Me.IntegerInput2.ShowUpDown = True
        Me.IntegerInput2.Size = New System.Drawing.Size(105, 21)
        Me.IntegerInput2.TabIndex = 2
        Me.IntegerInput2.Value = 60
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(13, 34)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(66, 19)
        Me.LabelX6.TabIndex = 1
        Me.LabelX6.Text = "时间间隔："
        '
        'Slider1
        '
        Me.Slider1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Slider1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Slider1.BackgroundStyle.Class = ""
        Me.Slider1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Slider1.Location = New System.Drawing.Point(1113, 149)
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(213, 16)
        Me.Slider1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Slider1.TabIndex = 16
        Me.Slider1.Value = 0
        Me.Slider1.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 800
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1348, 664)
        Me.Controls.Add(Me.Slider1)
        Me.Controls.Add(Me.RibbonControlMain)
        Me.Controls.Add(Me.StatusBarMain)
        Me.Controls.Add(Me.ContextMenuSwitch)
        Me.Controls.Add(Me.NavigationPane1Left)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.Text = "MagicTunning"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.NavigationPane1Left.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ExpandablePanel5.ResumeLayout(False)
        CType(Me.IntRunTimesInternal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntTimeInternalInternal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvTreeScene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AdvTreeBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel3.ResumeLayout(False)
        CType(Me.IntRunTimes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntTimeInternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.AdvTreeRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel6.ResumeLayout(False)
        CType(Me.IntRunTimesRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntTimeInternalRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanePanel3.ResumeLayout(False)
        CType(Me.AdvTreeInternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanePanel2.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.AdvTreeExternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.AdvTreeIPResource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanePanel4.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.AdvTreeArray, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        CType(Me.IntYunTai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonControlMain.ResumeLayout(False)
        Me.RibbonControlMain.PerformLayout()
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanelSystem.ResumeLayout(False)
        Me.RibbonPanelInternal.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel4.ResumeLayout(False)
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents PanelBackground1 As MagicTunning.PanelBackground
    Friend WithEvents SaveExternalDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector3 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents QatCustomizeItem2 As DevComponents.DotNetBar.QatCustomizeItem
    Friend WithEvents StyleManager2 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents NodeConnector4 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle6 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Private WithEvents NavigationPane1Left As DevComponents.DotNetBar.NavigationPane
    Private WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Private WithEvents BtnNavBatch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    Private WithEvents BtnNavExternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents NavigationPanePanel3 As DevComponents.DotNetBar.NavigationPanePanel
    Private WithEvents BtnNavInternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents NavigationPanePanel4 As DevComponents.DotNetBar.NavigationPanePanel
    Private WithEvents BtnNavArray As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents StatusBarMain As DevComponents.DotNetBar.Bar
    Private WithEvents LabelStatus As DevComponents.DotNetBar.LabelItem
    Private WithEvents AdvTreeArray As DevComponents.AdvTree.AdvTree
    Private WithEvents AdvTreeExternal As DevComponents.AdvTree.AdvTree
    Private WithEvents AdvTreeInternal As DevComponents.AdvTree.AdvTree
    Private WithEvents ColumnSN As DevComponents.AdvTree.ColumnHeader
    Private WithEvents ColumnDescription As DevComponents.AdvTree.ColumnHeader
    Private WithEvents RibbonControlMain As DevComponents.DotNetBar.RibbonControl
    Private WithEvents RibbonPanelInternal As DevComponents.DotNetBar.RibbonPanel
    Private WithEvents RibbonPanelSystem As DevComponents.DotNetBar.RibbonPanel
    Private WithEvents Office2007StartButton2 As DevComponents.DotNetBar.Office2007StartButton
    Private WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents ButtonItem54 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents BtnExit As DevComponents.DotNetBar.ButtonItem
    Private WithEvents RibbonTabSystem As DevComponents.DotNetBar.RibbonTabItem
    Private WithEvents RibbonTabInternal As DevComponents.DotNetBar.RibbonTabItem
    Private WithEvents BtnNewArray As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnNewScene As DevComponents.DotNetBar.ButtonItem
    Private WithEvents AdvTreeScene As DevComponents.AdvTree.AdvTree
    Private WithEvents ColumnName As DevComponents.AdvTree.ColumnHeader
    Private WithEvents ColumnID As DevComponents.AdvTree.ColumnHeader
    Private WithEvents RibbonBarSeniorInternal As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnPowerON As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnPowerOnAll As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnPowerOff As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnPowerOffAll As DevComponents.DotNetBar.ButtonItem
    Private WithEvents RibbonFactory As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnDriver As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnDebug As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnDecrption As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnManufactor As DevComponents.DotNetBar.ButtonItem
    Private WithEvents RibbonHelp As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnAbout As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnContent As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ColumnHeader2 As DevComponents.AdvTree.ColumnHeader
    Private WithEvents BtnSwitchUser As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem

    Private WithEvents BtnUserSet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSystemSet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnDisplaySet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnScreenSet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnAutoOnOff As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ContextMenuSwitch As DevComponents.DotNetBar.ContextMenuBar
    Private WithEvents ButtonSwitch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitchSelect As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitch4Window As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnScene As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnWriteBatch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSaveBatch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnExternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ColumnHeader3 As DevComponents.AdvTree.ColumnHeader
    Private WithEvents BtnChangeScenoName As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnExternalSource As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Private WithEvents ComExternalInput As DevComponents.DotNetBar.ComboBoxItem
    Private WithEvents BtnSwitch4Channel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitchChannelFirst As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitchChannelSecnod As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitchChannelThird As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSwitchChannelForth As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ComboActiveWindow As DevComponents.DotNetBar.ComboBoxItem
    Private WithEvents BtnWindowBottom As DevComponents.DotNetBar.ButtonItem
    Private WithEvents NavigationPanePanel5 As DevComponents.DotNetBar.NavigationPanePanel
    Private WithEvents BtnBatch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnRunBatch As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnAddFont As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnPicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDloadAllDes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDownloadSelDes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnAVArrayCycle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStartAVArrayCycle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStopCycle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnArrayCycleOption As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSceneCycle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStartScene As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStopScene As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSceneSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents IntYunTai As DevComponents.Editors.IntegerInput
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnPowerOnAllDevice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnPowerOffAllDevice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibConnect As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnConnect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnSplit As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Private WithEvents RibbonBarExternal As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnSelectScreen As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnNewExternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnCloseAll As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSaveExternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents RibbonPort As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnPortSet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents BtnOpenPort As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnClosePort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabExternal As DevComponents.DotNetBar.RibbonTabItem
    Private WithEvents BtnMainSourceAV1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceAV2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceVGA As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceHDMI1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceHDMI2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceYPbPr As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainSourceSVIDEO As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnNewInternal As DevComponents.DotNetBar.ButtonItem
    Private WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Private WithEvents BtnMenu As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMainMenu As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnLeftKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnRightKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnUpKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnDownKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnFactoryKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSourceKey As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnPictureSet As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnAdjustWindow As DevComponents.DotNetBar.ButtonItem
    Private WithEvents Btn4WindowEffect As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnChannelAll As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnChannel1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnChannel2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnChannel3 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnChannel4 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemConVGAAuto As DevComponents.DotNetBar.ItemContainer
    Private WithEvents BtnVGAPictureAuto As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnVGAColorAuto As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemCon43 As DevComponents.DotNetBar.ItemContainer
    Private WithEvents Btn43On As DevComponents.DotNetBar.ButtonItem

    Private WithEvents Btn43Off As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemConMargin As DevComponents.DotNetBar.ItemContainer
    Private WithEvents BtnMarginON As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnMarginOff As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ItemConFan As DevComponents.DotNetBar.ItemContainer
    Private WithEvents BtnFanOn As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnFanOff As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSource As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceAV1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceAV2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceVGA As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceHDMI1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceHDMI2 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceYPbPr As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnSubSourceSVideo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ProgressBarDownLoad As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents Btn12Channel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents AdvTreeBatch As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle7 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle8 As DevComponents.DotNetBar.ElementStyle
    Private WithEvents ColumnHeader7 As DevComponents.AdvTree.ColumnHeader
    Private WithEvents ColumnHeader4 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ElementStyle9 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ColumnHeader5 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader6 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntTimeInternal As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntRunTimes As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnStopExternalRecycle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnStartExternalRecycle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnIPCamera As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBarExternalAdjust As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnExternalVGAPositionH As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnExternalSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnIPTest As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel6 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents menuIPResource As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnAddArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnAddDevice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents AdvTreeIPResource As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeRoot As DevComponents.AdvTree.Node
    Friend WithEvents NodeConnector5 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle10 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents RibDecode As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnDecodeInitalize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStartAVArrayCycle1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStartAVArrayCycle2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnStartAVArrayCycle3 As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents BtnStartAVArrayCycle4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel7 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnWindowAsLED As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnWindowAsNormal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnLEDContent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheVOD As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents menuSVideo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPipWindow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Rad4Window As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents Rad9Window As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem4 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents menuIPEffect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnIPDisplayMode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnVODResource As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents AdvTree1 As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader8 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader9 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector6 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ExpandablePanel4 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IntegerInput1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntegerInput2 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandablePanel5 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents BtnStopInternalRecycle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnStartInternalRecycle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IntRunTimesInternal As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntTimeInternalInternal As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents AdvTreeRecord As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader10 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader11 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector7 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ExpandablePanel6 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents BtnStopRecordRecycle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnStartRecordRecycle As DevComponents.DotNetBar.ButtonX

    Friend WithEvents IntRunTimesRecord As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntTimeInternalRecord As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents RibbonRecord As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnStartRecord As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSaveRecord As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnRecord As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnRunRecordFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents deleteIPResource As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ModifiedArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AddCross As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem1 As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem2 As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboBoxItem1 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ButtonItem28 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem31 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem3 As DevComponents.DotNetBar.SliderItem
    Private WithEvents BaudRateSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem38 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem41 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnEditArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDeleArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibDPHD As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnSelectHD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnReHD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnExternalMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem42 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboBoxItem2 As DevComponents.DotNetBar.ComboBoxItem
    Private WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents BtnDLP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TimingOnOff As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimingSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteTiming As DevComponents.DotNetBar.ButtonItem
End Class
