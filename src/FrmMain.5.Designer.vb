Imports DevComponents.DotNetBar
Partial Class FrmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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

End Class
