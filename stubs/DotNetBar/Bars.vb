' Stand-in for the DevComponents DotNetBar library, written from the program's callers: the controls that show items (bars, ribbon, context menu bar).
Namespace DevComponents.DotNetBar
    ''' <summary>A control that shows its Items in a ToolStrip, built when the control is first created.</summary>
    Public Class ItemBar
        Inherits Control
        Implements IItemHost, ISupportInitialize
        Friend ReadOnly Strip As ToolStrip = BaseItem.NewStrip()
        Private mBuilt As Boolean

        Public Sub New()
            Items = New SubItemsCollection(Nothing, Me)
            Strip.Dock = DockStyle.Fill
            Controls.Add(Strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Build()
        End Sub

        Private Sub Build()
            mBuilt = True
            Strip.SuspendLayout()
            Strip.Items.Clear()
            For Each i In Items
                Dim v = i.GetView(False)
                If v IsNot Nothing Then Strip.Items.Add(v)
            Next
            Strip.ResumeLayout()
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            If mBuilt Then Build()
        End Sub

        Private Sub ItemChecked(item As BaseItem) Implements IItemHost.ItemChecked
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A docked bar, such as a status bar.</summary>
    Public Class Bar
        Inherits ItemBar
        Public Sub New()
            BackColor = Color.FromArgb(214, 229, 248)
        End Sub
    End Class

    ''' <summary>A group of the ribbon: its items over its title.</summary>
    Public Class RibbonBar
        Inherits ItemBar
        Public Property AutoOverflowEnabled As Boolean
        Public Property ContainerControlProcessDialogKey As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property BackgroundMouseOverStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle

        Private ReadOnly mTitle As New Label With {.Dock = DockStyle.Bottom, .Height = 16, .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.FromArgb(21, 66, 139)}

        Public Sub New()
            Controls.Add(mTitle)
            AddHandler Strip.Layout, Sub() FitWidth()
        End Sub

        ''' <summary>Widens the bar until all its visible items fit.</summary>
        Private Sub FitWidth()
            Dim w = Padding.Horizontal + Strip.Padding.Horizontal + 4
            For Each v As ToolStripItem In Strip.Items
                If v.Available Then w += v.GetPreferredSize(Size.Empty).Width + v.Margin.Horizontal
            Next
            If w > Width Then Width = w
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            mTitle.Text = Text
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(Color.FromArgb(170, 195, 230))
                e.Graphics.DrawLine(p, Width - 1, 2, Width - 1, Height - 3)
            End Using
        End Sub
    End Class

    ''' <summary>Holds the items whose sub-items the program shows as context menus through Popup; not shown itself.</summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements IItemHost, ISupportInitialize

        Public Sub New()
            Items = New SubItemsCollection(Nothing, Me)
            Visible = False
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
        End Sub

        Private Sub ItemChecked(item As BaseItem) Implements IItemHost.ItemChecked
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A form that runs the Shortcuts of the ButtonItems shown on it.</summary>
    Public Class Office2007RibbonForm
        Inherits Form
        Private mLoaded As Boolean

        ''' <summary>Load comes once, as on Windows; Mono raises it again whenever the window is recreated (a ShowInTaskbar change during Load).</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            If mLoaded Then Return
            mLoaded = True
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim hit As ButtonItem = Nothing
            SyncLock ButtonItem.WithShortcuts
                For Each b In ButtonItem.WithShortcuts
                    If b.Enabled AndAlso b.Shortcuts.Contains(CType(keyData, eShortcut)) AndAlso TryCast(b.RootHost, Control)?.FindForm() Is Me Then
                        hit = b
                        Exit For
                    End If
                Next
            End SyncLock
            If hit Is Nothing Then Return MyBase.ProcessCmdKey(msg, keyData)
            hit.PerformClick()
            Return True
        End Function
    End Class

    ''' <summary>The ribbon: a strip with the start button, the quick-access items and the tabs, over the panel of the checked tab.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements IItemHost
        Private ReadOnly mStrip As ToolStrip = BaseItem.NewStrip()
        Private mBuilt As Boolean

        Public Sub New()
            Items = New SubItemsCollection(Nothing, Me)
            QuickToolbarItems = New SubItemsCollection(Nothing, Me)
            mStrip.Dock = DockStyle.Top
            mStrip.Padding = New Padding(2, 2, 2, 0)
            BackColor = Color.FromArgb(191, 219, 255)
            Controls.Add(mStrip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property QuickToolbarItems As SubItemsCollection
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property SystemText As New RibbonSystemText
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            mStrip.SendToBack()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Build()
            Dim tabs = Items.OfType(Of RibbonTabItem)()
            Dim sel = If(tabs.FirstOrDefault(Function(t) t.Checked), tabs.FirstOrDefault())
            If sel IsNot Nothing Then
                sel.Checked = True
                SelectTab(sel)
            End If
        End Sub

        Private Sub Build()
            mBuilt = True
            mStrip.Items.Clear()
            For Each i In Items.Where(Function(x) Not TypeOf x Is RibbonTabItem).Concat(QuickToolbarItems)
                Dim v = i.GetView(False)
                If v IsNot Nothing Then mStrip.Items.Add(v)
            Next
            mStrip.Items.Add(New ToolStripSeparator)
            For Each t In Items.OfType(Of RibbonTabItem)()
                mStrip.Items.Add(t.GetView(False))
            Next
        End Sub

        ''' <summary>Unchecks the other tabs and shows only the panel of tab.</summary>
        Private Sub SelectTab(tab As RibbonTabItem)
            For Each t In Items.OfType(Of RibbonTabItem)()
                If t IsNot tab Then t.Checked = False
                If t.Panel IsNot Nothing Then t.Panel.Visible = t Is tab
            Next
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            If mBuilt Then Build()
        End Sub

        Private Sub ItemChecked(item As BaseItem) Implements IItemHost.ItemChecked
            If TypeOf item Is RibbonTabItem Then SelectTab(DirectCast(item, RibbonTabItem))
        End Sub
    End Class

    Public Class RibbonPanel
        Inherits Panel
        Public Sub New()
            BackColor = Color.FromArgb(219, 234, 255)
        End Sub
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class
End Namespace
