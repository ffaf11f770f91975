' Stand-in for the DevComponents DotNetBar library, written from the program's callers: the AdvTree, a TreeView with column cells.
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree
    Public Delegate Sub TreeNodeMouseEventHandler(sender As Object, e As TreeNodeMouseEventArgs)
    Public Delegate Sub AdvTreeNodeCancelEventHandler(sender As Object, e As AdvTreeNodeCancelEventArgs)

    Public Class TreeNodeMouseEventArgs
        Inherits EventArgs
        Public Sub New(node As Node, button As MouseButtons, x As Integer, y As Integer)
            Me.Node = node
            Me.Button = button
            Me.X = x
            Me.Y = y
        End Sub
        Public ReadOnly Property Node As Node
        Public ReadOnly Property Button As MouseButtons
        ''' <summary>Position relative to the tree control.</summary>
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
    End Class

    Public Class AdvTreeNodeCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(node As Node)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    Public Class NodeConnector
        Inherits Component
        Public Property LineColor As Color
    End Class

    Public Class ColumnWidth
        Public Property Absolute As Integer = 100
    End Class

    Public Class ColumnHeader
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property SortingEnabled As Boolean = True
        Public Property CellsBackColor As Color = Color.Empty
        Public ReadOnly Property Width As New ColumnWidth
    End Class

    ''' <summary>One column's text of a node; cell 0 is the node's own text.</summary>
    Public Class Cell
        Inherits Component
        Private mText As String = ""
        Friend Parent As Node

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            mText = If(text, "")
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                If Parent IsNot Nothing Then Parent.CellChanged()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return mText
        End Function
    End Class

    Public Class CellCollection
        Inherits Collection(Of Cell)
        Private ReadOnly mOwner As Node
        Friend Sub New(owner As Node)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Cell)
            MyBase.InsertItem(index, item)
            item.Parent = mOwner
            mOwner.CellChanged()
        End Sub
    End Class

    ''' <summary>The child nodes of a node or the top nodes of a tree.</summary>
    Public Class NodeCollection
        Implements IEnumerable(Of Node)
        Private ReadOnly mList As New List(Of Node)
        Friend ReadOnly OwnerNode As Node
        Friend ReadOnly OwnerTree As AdvTree

        Friend Sub New(ownerNode As Node, ownerTree As AdvTree)
            Me.OwnerNode = ownerNode
            Me.OwnerTree = ownerTree
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Node
            Get
                Return mList(index)
            End Get
        End Property

        ''' <summary>Adds the node at the end, taking it out of any collection it was in.</summary>
        Public Function Add(node As Node) As Integer
            If node.Owner IsNot Nothing Then node.Owner.Remove(node)
            mList.Add(node)
            node.Owner = Me
            Changed()
            Return mList.Count - 1
        End Function

        Public Sub AddRange(nodes As Node())
            For Each n In nodes
                Add(n)
            Next
        End Sub

        Public Sub Remove(node As Node)
            If Not mList.Remove(node) Then Return
            node.Owner = Nothing
            Changed()
        End Sub

        Public Sub Clear()
            For Each n In mList
                n.Owner = Nothing
            Next
            mList.Clear()
            Changed()
        End Sub

        Friend Function IndexOf(node As Node) As Integer
            Return mList.IndexOf(node)
        End Function

        Friend ReadOnly Property Tree As AdvTree
            Get
                Return If(OwnerTree, OwnerNode?.TreeControl)
            End Get
        End Property

        Private Sub Changed()
            Tree?.StructureChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Node) Implements IEnumerable(Of Node).GetEnumerator
            Return mList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class Node
        Inherits Component
        Private mVisible As Boolean = True
        Friend mExpanded As Boolean
        Friend mChecked As Boolean
        Friend Owner As NodeCollection
        ''' <summary>The TreeNode that shows this node after the tree's last rebuild.</summary>
        Friend View As TreeNode

        Public Sub New()
            Cells = New CellCollection(Me)
            Cells.Add(New Cell)
            Nodes = New NodeCollection(Me, Nothing)
        End Sub

        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Nodes As NodeCollection
        Public Property Name As String
        Public Property Tag As Object
        Public Property TagString As String
        Public Property DataKeyString As String
        Public Property CheckBoxVisible As Boolean

        ''' <summary>The state of the node's check box (shown when CheckBoxVisible).</summary>
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                mChecked = value
                If View IsNot Nothing Then View.Checked = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return Cells(0).Text
            End Get
            Set(value As String)
                Cells(0).Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                TreeControl?.StructureChanged()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                mExpanded = value
                If View Is Nothing OrElse View.TreeView Is Nothing Then Return
                If value Then View.Expand() Else View.Collapse()
            End Set
        End Property

        Public ReadOnly Property Parent As Node
            Get
                Return Owner?.OwnerNode
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Return If(Parent Is Nothing, 0, Parent.Level + 1)
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property

        Public ReadOnly Property HasChildNodes As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property

        ''' <summary>The tree the node is in, through its top ancestor; Nothing while it is in none.</summary>
        Public ReadOnly Property TreeControl As AdvTree
            Get
                Dim n = Me
                While n.Parent IsNot Nothing
                    n = n.Parent
                End While
                Return n.Owner?.OwnerTree
            End Get
        End Property

        Friend Sub CellChanged()
            If View Is Nothing OrElse Cells.Count = 0 Then Return
            View.Text = Cells(0).Text
            View.TreeView?.Invalidate()
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' A tree of Nodes shown by a TreeView, with a header of Columns over it when it has any (each node's
    ''' cells are drawn under them). Structure changes rebuild the view on the next message.
    ''' </summary>
    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly mView As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .DrawMode = TreeViewDrawMode.OwnerDrawText, .BorderStyle = BorderStyle.None}
        Private ReadOnly mHeader As New HeaderBar With {.Dock = DockStyle.Top, .Height = 20, .Visible = False}
        Private mSelected As Node
        Private mRebuildPending As Boolean
        Private mDoubleClicking As Boolean
        Private mPressedNode As TreeNode
        Private mPressedAt As Rectangle

        Public Event NodeClick As TreeNodeMouseEventHandler
        Public Event NodeDoubleClick As TreeNodeMouseEventHandler
        Public Event BeforeNodeDragStart As AdvTreeNodeCancelEventHandler
        ''' <summary>Raised with the dragged Node as sender.</summary>
        Public Event NodeDragStart As EventHandler

        Public Sub New()
            Nodes = New NodeCollection(Nothing, Me)
            mHeader.Tree = Me
            Controls.Add(mView)
            Controls.Add(mHeader)
            AddHandler mView.DrawNode, AddressOf ViewDrawNode
            AddHandler mView.NodeMouseClick, AddressOf ViewNodeMouseClick
            AddHandler mView.NodeMouseDoubleClick, Sub(s, e) RaiseEvent NodeDoubleClick(Me, ToArgs(e))
            AddHandler mView.AfterSelect, Sub(s, e) mSelected = TryCast(e.Node.Tag, Node)
            AddHandler mView.AfterExpand, Sub(s, e) DirectCast(e.Node.Tag, Node).mExpanded = True
            AddHandler mView.AfterCheck, Sub(s, e) DirectCast(e.Node.Tag, Node).mChecked = e.Node.Checked
            AddHandler mView.AfterCollapse, Sub(s, e) DirectCast(e.Node.Tag, Node).mExpanded = False
            AddHandler mView.BeforeExpand, AddressOf ViewBeforeToggle
            AddHandler mView.BeforeCollapse, AddressOf ViewBeforeToggle
            AddHandler mView.MouseDown, AddressOf ViewMouseDown
            AddHandler mView.MouseMove, AddressOf ViewMouseMove
            AddHandler mView.MouseUp, Sub()
                                          mDoubleClicking = False
                                          mPressedNode = Nothing
                                      End Sub
            AddHandler mView.Click, Sub(s, e) OnClick(e)
            AddHandler mView.ItemDrag, Sub(s, e) StartNodeDrag(TryCast(e.Item, TreeNode))
        End Sub

        Public ReadOnly Property Nodes As NodeCollection
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Styles As New List(Of ElementStyle)
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property NodeStyle As ElementStyle
        Public Property NodeStyleSelected As ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property ContextMenuBar As ContextMenuBar
        Public Property PathSeparator As String = "\"
        Public Property ExpandWidth As Integer
        Public Property Indent As Integer
        Public Property AllowUserToResizeColumns As Boolean = True
        Public Property DoubleClickTogglesNode As Boolean = True
        Public Property DragDropEnabled As Boolean = True
        Public Property DragDropNodeCopyEnabled As Boolean = True

        Public Property SelectedNode As Node
            Get
                Return mSelected
            End Get
            Set(value As Node)
                mSelected = value
                If value Is Nothing Then
                    mView.SelectedNode = Nothing
                ElseIf value.View IsNot Nothing AndAlso value.View.TreeView Is mView Then
                    mView.SelectedNode = value.View
                End If
            End Set
        End Property

        ''' <summary>The first node, depth first, whose Name is name.</summary>
        Public Function FindNodeByName(name As String) As Node
            Return Find(Nodes, name)
        End Function

        Private Shared Function Find(list As NodeCollection, name As String) As Node
            For Each n In list
                If n.Name = name Then Return n
                Dim c = Find(n.Nodes, name)
                If c IsNot Nothing Then Return c
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            mView.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        ''' <summary>Called when nodes are added, removed or hidden anywhere in the tree.</summary>
        Friend Sub StructureChanged()
            If mSelected IsNot Nothing AndAlso mSelected.TreeControl IsNot Me Then mSelected = Nothing
            If mRebuildPending OrElse Not IsHandleCreated Then Return
            mRebuildPending = True
            BeginInvoke(New MethodInvoker(AddressOf Rebuild))
        End Sub

        Private Sub Rebuild()
            mRebuildPending = False
            mHeader.Visible = Columns.Count > 0
            Dim sel = mSelected
            mView.BeginUpdate()
            mView.Nodes.Clear()
            mView.CheckBoxes = HasCheckBox(Nodes)
            AddViews(mView.Nodes, Nodes)
            If sel IsNot Nothing AndAlso sel.View IsNot Nothing AndAlso sel.View.TreeView Is mView Then mView.SelectedNode = sel.View
            mSelected = sel
            mView.EndUpdate()
        End Sub

        Private Shared Sub AddViews(target As TreeNodeCollection, list As NodeCollection)
            For Each n In list
                n.View = Nothing
                If Not n.Visible Then Continue For
                n.View = New TreeNode(n.Text) With {.Tag = n, .Name = n.Name, .Checked = n.mChecked}
                target.Add(n.View)
                AddViews(n.View.Nodes, n.Nodes)
                If n.mExpanded Then n.View.Expand()
            Next
        End Sub

        Private Shared Function HasCheckBox(list As NodeCollection) As Boolean
            Return list.Any(Function(n) n.CheckBoxVisible OrElse HasCheckBox(n.Nodes))
        End Function

        Private Function ToArgs(e As TreeNodeMouseClickEventArgs) As TreeNodeMouseEventArgs
            Return New TreeNodeMouseEventArgs(TryCast(e.Node.Tag, Node), e.Button, e.X + mView.Left, e.Y + mView.Top)
        End Function

        ''' <summary>Any button selects the clicked node before NodeClick is raised.</summary>
        Private Sub ViewNodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
            mView.SelectedNode = e.Node
            RaiseEvent NodeClick(Me, ToArgs(e))
        End Sub

        Private Sub ViewBeforeToggle(sender As Object, e As TreeViewCancelEventArgs)
            If mDoubleClicking AndAlso Not DoubleClickTogglesNode Then e.Cancel = True
        End Sub

        Private Sub ViewMouseDown(sender As Object, e As MouseEventArgs)
            mDoubleClicking = e.Clicks > 1
            mPressedNode = mView.GetNodeAt(e.Location)
            Dim d = SystemInformation.DragSize
            mPressedAt = New Rectangle(e.X - d.Width \ 2, e.Y - d.Height \ 2, d.Width, d.Height)
        End Sub

        ''' <summary>Starts a node drag once the pressed mouse leaves the drag rectangle (where the TreeView raises no ItemDrag itself).</summary>
        Private Sub ViewMouseMove(sender As Object, e As MouseEventArgs)
            If mPressedNode IsNot Nothing AndAlso e.Button <> MouseButtons.None AndAlso Not mPressedAt.Contains(e.Location) Then StartNodeDrag(mPressedNode)
        End Sub

        ''' <summary>
        ''' A node drag selects the node and raises BeforeNodeDragStart and NodeDragStart (whose handler may run a drag
        ''' of its own). If the button is still down after them, a drag with the Node as data follows. Cancel only
        ''' refuses the node as a drop within this tree, so the drag still reaches other controls.
        ''' </summary>
        Private Sub StartNodeDrag(view As TreeNode)
            mPressedNode = Nothing
            Dim n = TryCast(view?.Tag, Node)
            If n Is Nothing OrElse Not DragDropEnabled Then Return
            SelectedNode = n
            Dim args As New AdvTreeNodeCancelEventArgs(n)
            RaiseEvent BeforeNodeDragStart(Me, args)
            RaiseEvent NodeDragStart(n, EventArgs.Empty)
            If Control.MouseButtons = MouseButtons.None Then Return
            mView.DoDragDrop(New DataObject(GetType(Node).FullName, n), DragDropEffects.Copy Or DragDropEffects.Move)
        End Sub

        ''' <summary>Cell 0 is drawn where the TreeView puts the node's text, the other cells under their columns.</summary>
        Private Sub ViewDrawNode(sender As Object, e As DrawTreeNodeEventArgs)
            Dim n = TryCast(e.Node.Tag, Node)
            If Columns.Count = 0 OrElse n Is Nothing Then
                e.DrawDefault = True
                Return
            End If
            If e.Bounds.IsEmpty Then Return
            Dim selected = (e.State And TreeNodeStates.Selected) <> 0
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Dim x = Columns(0).Width.Absolute
            Dim r As New Rectangle(e.Bounds.X, e.Bounds.Y, If(x > e.Bounds.X, x - e.Bounds.X, e.Bounds.Width), e.Bounds.Height)
            If selected Then e.Graphics.FillRectangle(SystemBrushes.Highlight, r)
            TextRenderer.DrawText(e.Graphics, n.Text, Font, r, If(selected, SystemColors.HighlightText, ForeColor), flags)
            For i = 1 To Math.Min(Columns.Count, n.Cells.Count) - 1
                Dim c As New Rectangle(x, e.Bounds.Y, Columns(i).Width.Absolute, e.Bounds.Height)
                If Not Columns(i).CellsBackColor.IsEmpty Then
                    Using b As New SolidBrush(Columns(i).CellsBackColor)
                        e.Graphics.FillRectangle(b, c)
                    End Using
                End If
                TextRenderer.DrawText(e.Graphics, n.Cells(i).Text, Font, c, ForeColor, flags)
                x += Columns(i).Width.Absolute
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The column titles over the tree.</summary>
        Private Class HeaderBar
            Inherits Control
            Friend Tree As AdvTree

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                Dim x = 0
                For Each c In Tree.Columns
                    Dim r As New Rectangle(x, 0, c.Width.Absolute, Height - 1)
                    e.Graphics.FillRectangle(SystemBrushes.Control, r)
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                    TextRenderer.DrawText(e.Graphics, c.Text, Font, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                    x += c.Width.Absolute
                Next
            End Sub
        End Class
    End Class
End Namespace
