' Stand-in for the DevComponents DotNetBar library, written from the program's callers: the bar items, shown as ToolStrip items.
Namespace DevComponents.DotNetBar
    ''' <summary>A control that shows items: it is told when they change or one gets checked.</summary>
    Friend Interface IItemHost
        Sub ItemsChanged()
        Sub ItemChecked(item As BaseItem)
    End Interface

    ''' <summary>The items of a control or the sub-items of an item.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly mParent As BaseItem
        Private ReadOnly mHost As IItemHost

        Friend Sub New(parent As BaseItem, host As IItemHost)
            mParent = parent
            mHost = host
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Parent = mParent
            item.Host = mHost
            item.Owner = Me
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            item.Parent = mParent
            item.Host = mHost
            item.Owner = Me
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                i.Owner = Nothing
            Next
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            Dim h = If(mParent Is Nothing, mHost, mParent.RootHost)
            If h IsNot Nothing Then h.ItemsChanged()
        End Sub
    End Class

    ''' <summary>Base of all items. It keeps its state itself and mirrors it on the ToolStripItem that shows it.</summary>
    Public Class BaseItem
        Inherits Component
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Private mTooltip As String = ""
        ''' <summary>The ToolStripItem that shows the item now, if any.</summary>
        Friend View As ToolStripItem
        Friend Parent As BaseItem
        Friend Host As IItemHost
        Friend Owner As SubItemsCollection

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me, Nothing)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property Name As String
        Public Property Tag As Object
        Public Property AccessibleRole As AccessibleRole

        Public Overridable Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Sync()
            End Set
        End Property

        ''' <summary>Reads back what was set, whether or not the item is on screen.</summary>
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Sync()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return mTooltip
            End Get
            Set(value As String)
                mTooltip = value
                Sync()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Text
        End Function

        ''' <summary>The control whose Items hold this item or one of its ancestors.</summary>
        Friend ReadOnly Property RootHost As IItemHost
            Get
                Dim i As BaseItem = Me
                While i.Parent IsNot Nothing
                    i = i.Parent
                End While
                Return i.Host
            End Get
        End Property

        ''' <summary>Makes a new ToolStripItem for a menu (inMenu) or for a bar; Nothing when the item shows nothing.</summary>
        Friend Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            Return Nothing
        End Function

        Friend Function GetView(inMenu As Boolean) As ToolStripItem
            View = CreateView(inMenu)
            Sync()
            Return View
        End Function

        Protected Sub Sync()
            If View IsNot Nothing Then SyncView()
        End Sub

        Protected Overridable Sub SyncView()
            View.Text = mText
            View.Visible = mVisible
            View.Enabled = mEnabled
            View.ToolTipText = mTooltip
            View.AutoToolTip = False
        End Sub

        ''' <summary>What a click on the item does; raises Click.</summary>
        Friend Overridable Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Protected Sub ViewClick(sender As Object, e As EventArgs)
            PerformClick()
        End Sub

        ''' <summary>Adds the menu views of items to target; containers give their own items in their place.</summary>
        Friend Shared Sub FillMenu(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem))
            For Each i In items
                If TypeOf i Is ItemContainer Then
                    FillMenu(target, i.SubItems)
                Else
                    Dim v = i.GetView(True)
                    If v IsNot Nothing Then target.Add(v)
                End If
            Next
        End Sub

        ''' <summary>A ToolStrip without grip or border, used for every row of items.</summary>
        Friend Shared Function NewStrip() As ToolStrip
            Return New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Renderer = New FlatRenderer, .BackColor = Color.Transparent, .ImageScalingSize = New Size(16, 16)}
        End Function

        Private Class FlatRenderer
            Inherits ToolStripProfessionalRenderer
            Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            End Sub
            Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
                If TypeOf e.ToolStrip Is ToolStripDropDown Then MyBase.OnRenderToolStripBackground(e)
            End Sub
        End Class
    End Class

    ''' <summary>An item whose sub-items can be shown as a context menu.</summary>
    Public Class PopupItem
        Inherits BaseItem
        Private mMenu As ContextMenuStrip

        ''' <summary>Shows the sub-items as a context menu at the screen point p.</summary>
        Public Sub Popup(p As Point)
            If mMenu Is Nothing Then mMenu = New ContextMenuStrip
            mMenu.Items.Clear()
            FillMenu(mMenu.Items, SubItems)
            mMenu.Show(p)
        End Sub
    End Class

    Public Class ShortcutsCollection
        Inherits Collection(Of eShortcut)
        Private ReadOnly mOwner As ButtonItem
        Friend Sub New(owner As ButtonItem)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As eShortcut)
            MyBase.InsertItem(index, item)
            SyncLock ButtonItem.WithShortcuts
                If Not ButtonItem.WithShortcuts.Contains(mOwner) Then ButtonItem.WithShortcuts.Add(mOwner)
            End SyncLock
        End Sub
    End Class

    Public Class ButtonItem
        Inherits PopupItem
        ''' <summary>Items that have shortcuts; Office2007RibbonForm looks the keys up here.</summary>
        Friend Shared ReadOnly WithShortcuts As New List(Of ButtonItem)
        Private mChecked As Boolean
        Private mImage As Image

        Public Sub New()
            Shortcuts = New ShortcutsCollection(Me)
        End Sub

        Public ReadOnly Property Shortcuts As ShortcutsCollection
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ImageFixedSize As Size
        Public Property ImagePosition As eImagePosition
        Public Property OptionGroup As String = ""
        Public Property SplitButton As Boolean
        Public Property SubItemsExpandWidth As Integer

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Sync()
            End Set
        End Property

        ''' <summary>Checking an item of an option group unchecks the others of that group; the hosting control is told.</summary>
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                Sync()
                If Not value Then Return
                If OptionGroup <> "" AndAlso Owner IsNot Nothing Then
                    For Each b In Owner.OfType(Of ButtonItem)()
                        If b IsNot Me AndAlso b.OptionGroup = OptionGroup Then b.Checked = False
                    Next
                End If
                Dim h = RootHost
                If h IsNot Nothing Then h.ItemChecked(Me)
            End Set
        End Property

        Public Sub Refresh()
            If View IsNot Nothing Then View.Invalidate()
        End Sub

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                Dim m As New ToolStripMenuItem
                FillMenu(m.DropDownItems, SubItems)
                AddHandler m.Click, AddressOf ViewClick
                v = m
            ElseIf SubItems.Count > 0 AndAlso SplitButton Then
                Dim s As New ToolStripSplitButton
                FillMenu(s.DropDownItems, SubItems)
                AddHandler s.ButtonClick, AddressOf ViewClick
                v = s
            ElseIf SubItems.Count > 0 Then
                Dim d As New ToolStripDropDownButton
                FillMenu(d.DropDownItems, SubItems)
                AddHandler d.Click, AddressOf ViewClick
                v = d
            Else
                v = New ToolStripButton
                AddHandler v.Click, AddressOf ViewClick
            End If
            If ImagePosition = eImagePosition.Top Then
                v.TextImageRelation = TextImageRelation.ImageAboveText
                v.ImageScaling = ToolStripItemImageScaling.None
            End If
            Return v
        End Function

        Protected Overrides Sub SyncView()
            MyBase.SyncView()
            View.Image = mImage
            If TypeOf View Is ToolStripButton Then DirectCast(View, ToolStripButton).Checked = mChecked
            Dim m = TryCast(View, ToolStripMenuItem)
            If m Is Nothing Then Return
            m.Checked = mChecked
            If Shortcuts.Count > 0 Then m.ShortcutKeyDisplayString = New KeysConverter().ConvertToString(CType(Shortcuts(0), Keys))
        End Sub

        Friend Overrides Sub PerformClick()
            If OptionGroup <> "" Then Checked = True
            MyBase.PerformClick()
        End Sub
    End Class

    Public Class Office2007StartButton
        Inherits ButtonItem
        Public Property CanCustomize As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ShowSubItems As Boolean
    End Class

    ''' <summary>A tab of the ribbon; checking it shows its Panel.</summary>
    Public Class RibbonTabItem
        Inherits ButtonItem
        Public Property Panel As RibbonPanel

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v As New ToolStripButton
            AddHandler v.Click, AddressOf ViewClick
            Return v
        End Function

        Friend Overrides Sub PerformClick()
            Checked = True
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>A check box, or a radio button when CheckBoxStyle says so (radio items uncheck their radio siblings).</summary>
    Public Class CheckBoxItem
        Inherits BaseItem
        Private mChecked As Boolean
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                If value AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Owner IsNot Nothing Then
                    For Each c In Owner.OfType(Of CheckBoxItem)()
                        If c IsNot Me AndAlso c.CheckBoxStyle = eCheckBoxStyle.RadioButton Then c.Checked = False
                    Next
                End If
                Sync()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(mChecked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = value <> CheckState.Unchecked
            End Set
        End Property

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If inMenu Then
                Dim m As New ToolStripMenuItem
                FillMenu(m.DropDownItems, SubItems)
                AddHandler m.Click, AddressOf ViewClick
                Return m
            End If
            Dim box As ButtonBase
            If CheckBoxStyle = eCheckBoxStyle.RadioButton Then
                box = New RadioButton With {.AutoCheck = False}
            Else
                box = New CheckBox With {.AutoCheck = False}
            End If
            box.AutoSize = True
            box.BackColor = Color.Transparent
            AddHandler box.Click, AddressOf ViewClick
            Return New ToolStripControlHost(box)
        End Function

        Protected Overrides Sub SyncView()
            MyBase.SyncView()
            If TypeOf View Is ToolStripMenuItem Then
                DirectCast(View, ToolStripMenuItem).Checked = mChecked
            Else
                CObj(DirectCast(View, ToolStripControlHost).Control).Checked = mChecked
            End If
        End Sub

        Friend Overrides Sub PerformClick()
            Checked = CheckBoxStyle = eCheckBoxStyle.RadioButton OrElse Not mChecked
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>A drop-down list; Text is the text of the selected entry.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly mCombo As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .AutoSize = False}
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AddHandler mCombo.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
            AddHandler mCombo.Click, AddressOf ViewClick
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return mCombo.Items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return mCombo.SelectedIndex
            End Get
            Set(value As Integer)
                mCombo.SelectedIndex = value
            End Set
        End Property

        ''' <summary>The selected entry's text; setting it selects the entry with that text, if there is one.</summary>
        Public Overrides Property Text As String
            Get
                Return mCombo.Text
            End Get
            Set(value As String)
                Dim i = mCombo.FindStringExact(value)
                If i >= 0 Then mCombo.SelectedIndex = i
            End Set
        End Property

        Public Property ComboWidth As Integer
            Get
                Return mCombo.Width
            End Get
            Set(value As Integer)
                mCombo.Width = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return mCombo.DropDownHeight
            End Get
            Set(value As Integer)
                mCombo.DropDownHeight = value
            End Set
        End Property

        ''' <summary>Only kept: rows take the font's height, as a plain list's do on Windows (Mono's list would cut them to this height and leave out text taller than that).</summary>
        Public Property ItemHeight As Integer

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return mCombo
        End Function

        Protected Overrides Sub SyncView()
            View.Visible = Visible
            View.Enabled = Enabled
            View.ToolTipText = Tooltip
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Private ReadOnly mLabel As New ToolStripLabel
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property SingleLineColor As Color

        Public Property BackColor As Color
            Get
                Return mLabel.BackColor
            End Get
            Set(value As Color)
                mLabel.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mLabel.ForeColor
            End Get
            Set(value As Color)
                mLabel.ForeColor = value
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return mLabel.Padding.Left
            End Get
            Set(value As Integer)
                mLabel.Padding = New Padding(value, mLabel.Padding.Top, mLabel.Padding.Right, mLabel.Padding.Bottom)
            End Set
        End Property

        Public Property PaddingTop As Integer
            Get
                Return mLabel.Padding.Top
            End Get
            Set(value As Integer)
                mLabel.Padding = New Padding(mLabel.Padding.Left, value, mLabel.Padding.Right, mLabel.Padding.Bottom)
            End Set
        End Property

        Public Property PaddingBottom As Integer
            Get
                Return mLabel.Padding.Bottom
            End Get
            Set(value As Integer)
                mLabel.Padding = New Padding(mLabel.Padding.Left, mLabel.Padding.Top, mLabel.Padding.Right, value)
            End Set
        End Property

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return mLabel
        End Function
    End Class

    ''' <summary>Lays its sub-items out in a row or a column; inside a menu they are shown in its place.</summary>
    Public Class ItemContainer
        Inherits BaseItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property ItemSpacing As Integer
        Public Property LayoutOrientation As eOrientation
        Public Property MinimumSize As Size

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim strip = NewStrip()
            strip.AutoSize = False
            strip.CanOverflow = False
            strip.Padding = Padding.Empty
            strip.LayoutStyle = If(LayoutOrientation = eOrientation.Vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)
            For Each i In SubItems
                Dim v = i.GetView(False)
                If v IsNot Nothing Then strip.Items.Add(v)
            Next
            Return New ContainerHost(strip)
        End Function

        ''' <summary>Sizes the inner strip to hold all its items, measured when the outer strip lays out.</summary>
        Private Class ContainerHost
            Inherits ToolStripControlHost
            Public Sub New(strip As ToolStrip)
                MyBase.New(strip)
            End Sub

            Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
                Dim strip = DirectCast(Control, ToolStrip)
                Dim vertical = strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                Dim size As Size
                For Each v As ToolStripItem In strip.Items
                    If Not v.Available Then Continue For
                    Dim s = v.GetPreferredSize(Size.Empty) + v.Margin.Size + New Size(2, 2)
                    size = If(vertical, New Size(Math.Max(size.Width, s.Width), size.Height + s.Height), New Size(size.Width + s.Width, Math.Max(size.Height, s.Height)))
                Next
                strip.Size = size
                Return size
            End Function
        End Class
    End Class

    Public Class SliderItem
        Inherits BaseItem
        Private ReadOnly mBar As New TrackBar With {.AutoSize = False, .Size = New Size(110, 24), .TickStyle = TickStyle.None, .Maximum = 100}
        Private ReadOnly mLabel As New Label With {.AutoSize = True, .Location = New Point(112, 5), .BackColor = Color.Transparent}
        Private ReadOnly mHost As ToolStripControlHost
        Public Property LabelPosition As eSliderLabelPosition
        Public Event ValueChanged As EventHandler
        Public Event MouseLeave As EventHandler

        Public Sub New()
            Dim p As New Panel With {.Size = New Size(170, 26), .BackColor = Color.Transparent}
            p.Controls.Add(mBar)
            p.Controls.Add(mLabel)
            mHost = New ToolStripControlHost(p) With {.AutoSize = False, .Size = p.Size}
            AddHandler mBar.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
            AddHandler mBar.MouseLeave, Sub(s, e) RaiseEvent MouseLeave(Me, e)
        End Sub

        Public Property Value As Integer
            Get
                Return mBar.Value
            End Get
            Set(value As Integer)
                mBar.Value = Math.Max(mBar.Minimum, Math.Min(mBar.Maximum, value))
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mBar.Maximum
            End Get
            Set(value As Integer)
                mBar.Maximum = value
            End Set
        End Property

        Public Property [Step] As Integer
            Get
                Return mBar.SmallChange
            End Get
            Set(value As Integer)
                mBar.SmallChange = value
                mBar.LargeChange = value
            End Set
        End Property

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return mHost
        End Function

        Protected Overrides Sub SyncView()
            View.Visible = Visible
            View.Enabled = Enabled
            mLabel.Text = Text
        End Sub
    End Class

    Public Class ProgressBarItem
        Inherits BaseItem
        Private ReadOnly mBar As New ToolStripProgressBar
        Public ReadOnly Property BackStyle As New ElementStyle
        Public Property ChunkGradientAngle As Single
        Public Property MenuVisibility As eMenuVisibility
        Public Property RecentlyUsed As Boolean

        Public Property Maximum As Integer
            Get
                Return mBar.Maximum
            End Get
            Set(value As Integer)
                mBar.Maximum = value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return mBar.Value
            End Get
            Set(value As Integer)
                mBar.Value = Math.Max(mBar.Minimum, Math.Min(mBar.Maximum, value))
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mBar.Width
            End Get
            Set(value As Integer)
                mBar.AutoSize = False
                mBar.Width = value
            End Set
        End Property

        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return mBar
        End Function
    End Class

    ''' <summary>The ribbon's customize entry; the stand-in offers no customizing and shows nothing.</summary>
    Public Class QatCustomizeItem
        Inherits BaseItem
    End Class

    Public Class CancelIntValueEventArgs
        Inherits CancelEventArgs
        Public Sub New(newValue As Integer)
            Me.NewValue = newValue
        End Sub
        Public Property NewValue As Integer
    End Class
End Namespace
