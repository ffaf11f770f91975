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
End Class
