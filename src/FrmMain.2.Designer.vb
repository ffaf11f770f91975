Partial Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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

End Class
