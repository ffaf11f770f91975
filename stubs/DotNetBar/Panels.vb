' Stand-in for the DevComponents DotNetBar library, written from the program's callers: panels, navigation pane and tab control.
Namespace DevComponents.DotNetBar
    ''' <summary>A panel painted from its ItemStyle, with its Text drawn over it.</summary>
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Style.Paint(e.Graphics, ClientRectangle, Text, Font, BackColor, ForeColor)
        End Sub
    End Class

    Public Class NavigationPanePanel
        Inherits PanelEx
        ''' <summary>The navigation button that shows this panel.</summary>
        Public Property ParentItem As BaseItem
    End Class

    ''' <summary>A title, the panel of the checked button, and the buttons at the bottom.</summary>
    Public Class NavigationPane
        Inherits Control
        Implements IItemHost
        Private ReadOnly mStrip As ToolStrip = BaseItem.NewStrip()
        Private mBuilt As Boolean

        Public Sub New()
            Items = New SubItemsCollection(Nothing, Me)
            mStrip.Dock = DockStyle.Bottom
            mStrip.AutoSize = False
            mStrip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
            mStrip.ImageScalingSize = New Size(24, 24)
            mStrip.BackColor = Color.FromArgb(214, 229, 248)
            NavigationBarHeight = 137
            TitlePanel.Dock = DockStyle.Top
            TitlePanel.Height = 24
            Controls.Add(TitlePanel)
            Controls.Add(mStrip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property TitlePanel As New PanelEx
        Public Property ConfigureAddRemoveVisible As Boolean
        Public Property ConfigureItemVisible As Boolean
        Public Property ConfigureNavOptionsVisible As Boolean
        Public Property ConfigureShowHideVisible As Boolean
        Public Property ItemPaddingTop As Integer
        Public Property ItemPaddingBottom As Integer
        Public Property Style As eDotNetBarStyle

        Public Property NavigationBarHeight As Integer
            Get
                Return mStrip.Height
            End Get
            Set(value As Integer)
                mStrip.Height = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            TitlePanel.SendToBack()
            mStrip.SendToBack()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Build()
            Dim sel = Items.OfType(Of ButtonItem)().FirstOrDefault(Function(b) b.Checked)
            If sel Is Nothing Then Return
            For Each b In Items.OfType(Of ButtonItem)().Where(Function(x) x IsNot sel)
                b.Checked = False
            Next
            ItemChecked(sel)
        End Sub

        Private Sub Build()
            mBuilt = True
            mStrip.Items.Clear()
            For Each i In Items
                Dim v = i.GetView(False)
                If v Is Nothing Then Continue For
                v.TextImageRelation = TextImageRelation.ImageBeforeText
                v.ImageAlign = ContentAlignment.MiddleLeft
                v.TextAlign = ContentAlignment.MiddleLeft
                v.Padding = New Padding(4, ItemPaddingTop + 2, 4, ItemPaddingBottom + 2)
                mStrip.Items.Add(v)
            Next
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            If mBuilt Then Build()
        End Sub

        ''' <summary>Shows the panel of the checked button and puts the button's text in the title.</summary>
        Private Sub ItemChecked(item As BaseItem) Implements IItemHost.ItemChecked
            For Each p In Controls.OfType(Of NavigationPanePanel)()
                p.Visible = p.ParentItem Is item
            Next
            TitlePanel.Text = item.Text
        End Sub
    End Class

    ''' <summary>A panel under a title bar; a click on the title expands or collapses it to the title.</summary>
    Public Class ExpandablePanel
        Inherits PanelEx
        Private Const TitleHeight As Integer = 26
        Private mExpanded As Boolean = True
        Private mFullHeight As Integer

        Public ReadOnly Property TitleStyle As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ExpandedBounds As Rectangle

        Public Property TitleText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                If mExpanded = value Then Return
                If Not value Then mFullHeight = Height
                mExpanded = value
                Height = If(value, Math.Max(mFullHeight, TitleHeight), TitleHeight)
                Invalidate()
            End Set
        End Property

        ''' <summary>While collapsed, a requested height is kept for the next expand.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If Not mExpanded AndAlso height <> TitleHeight Then
                mFullHeight = height
                height = TitleHeight
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + TitleHeight, r.Width, Math.Max(0, r.Height - TitleHeight))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Style.Paint(e.Graphics, ClientRectangle, Nothing, Font, BackColor, ForeColor)
            TitleStyle.Paint(e.Graphics, New Rectangle(0, 0, Width, TitleHeight), Text, Font, SystemColors.ControlLight, ForeColor)
            TextRenderer.DrawText(e.Graphics, If(mExpanded, "▲", "▼"), Font, New Rectangle(Width - 22, 0, 20, TitleHeight), ForeColor, TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Y < TitleHeight Then Expanded = Not Expanded
        End Sub
    End Class

    ''' <summary>A tab of the TabControl; it shows its AttachedControl when selected.</summary>
    Public Class TabItem
        Inherits Component
        Private mText As String = ""
        Private mVisible As Boolean = True
        Friend Button As ToolStripButton

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property AttachedControl As Control

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If Button IsNot Nothing Then Button.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Button IsNot Nothing Then Button.Visible = value
            End Set
        End Property
    End Class

    Public Class TabsCollection
        Inherits Collection(Of TabItem)
        Private ReadOnly mOwner As TabControl
        Friend Sub New(owner As TabControl)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            mOwner.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mOwner.Rebuild()
        End Sub
    End Class

    ''' <summary>Tabs in a strip on top; the selected tab's panel fills the rest.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly mStrip As ToolStrip = BaseItem.NewStrip()
        Private mSelected As Integer

        Public Sub New()
            Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            mStrip.Dock = DockStyle.Top
            mStrip.BackColor = Color.FromArgb(191, 219, 255)
            Controls.Add(mStrip)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonOnTabsAlwaysDisplayed As Boolean
        Public Property SelectedTabFont As Font
        Public Property TabLayoutType As eTabLayoutType

        Public Property SelectedTabIndex As Integer
            Get
                Return mSelected
            End Get
            Set(value As Integer)
                mSelected = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return If(mSelected >= 0 AndAlso mSelected < Tabs.Count, Tabs(mSelected), Nothing)
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            mStrip.SendToBack()
            ShowSelected()
        End Sub

        Friend Sub Rebuild()
            mStrip.Items.Clear()
            For Each t In Tabs
                Dim tab = t
                t.Button = New ToolStripButton(t.Text) With {.Visible = t.Visible}
                AddHandler t.Button.Click, Sub() SelectedTab = tab
                mStrip.Items.Add(t.Button)
            Next
            ShowSelected()
        End Sub

        Private Sub ShowSelected()
            For i = 0 To Tabs.Count - 1
                Dim t = Tabs(i)
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = i = mSelected
                If t.Button Is Nothing Then Continue For
                t.Button.Checked = i = mSelected
                t.Button.Font = If(i = mSelected AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designers attach the panels to the tabs after adding the tabs; only the selected one is shown.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class
End Namespace
