' Stands in for Telerik UI for WinForms: the page view (over TabControl, its tabs closable from the
' strip), the split panels and the tree view (over TreeView, with per-node check boxes shown through
' the tree's check boxes).
Imports System.ComponentModel
Imports Telerik.WinControls.Enumerations

Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' Imitates Telerik's page view, split panels and tree view on top of the WinForms TabControl,
    ''' Panel and TreeView, so each control keeps its WinForms base's behaviour rather than the
    ''' Telerik control's. Page and node collections are thin wrappers over the base collections. A
    ''' node calls back into its RadTreeView when it is added or its CheckType changes, so the tree
    ''' can turn on check boxes and raise NodeFormatting. The mouse, select and check overrides turn
    ''' WinForms events into the Telerik-style events.
    ''' </summary>
    Public Class RadPageViewPage
        Inherits TabPage
    End Class

    ''' <summary>The pages of a RadPageView, in tab order.</summary>
    Public Class RadPageViewPageCollection
        Implements IEnumerable(Of RadPageViewPage)
        Private ReadOnly _owner As RadPageView
        Friend Sub New(owner As RadPageView)
            _owner = owner
        End Sub
        Public Sub Add(page As RadPageViewPage)
            _owner.TabPages.Add(page)
        End Sub
        Public Sub Remove(page As RadPageViewPage)
            _owner.TabPages.Remove(page)
        End Sub
        Public Function Contains(page As RadPageViewPage) As Boolean
            Return _owner.TabPages.Contains(page)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of RadPageViewPage) Implements IEnumerable(Of RadPageViewPage).GetEnumerator
            Return _owner.TabPages.OfType(Of RadPageViewPage)().ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RadPageViewCancelEventArgs
        Inherits CancelEventArgs
    End Class

    ''' <summary>The strip of tabs of a page view: with ShowItemCloseButton each tab shows a close button (x)
    ''' that removes its page, as the user closes a page from the strip.</summary>
    Public Class RadPageViewStripElement
        Inherits RadElement
        Private ReadOnly _owner As RadPageView
        Friend Sub New(owner As RadPageView)
            _owner = owner
        End Sub
        Public Property ShowItemCloseButton As Boolean
            Get
                Return _owner.DrawMode = TabDrawMode.OwnerDrawFixed
            End Get
            Set(value As Boolean)
                ' The wider padding leaves room at the tab's right end for the 12-pixel close box
                ' that CloseButtonBounds places 16 pixels in from the edge.
                _owner.DrawMode = If(value, TabDrawMode.OwnerDrawFixed, TabDrawMode.Normal)
                _owner.Padding = New Point(If(value, 16, 6), 3)
            End Set
        End Property
    End Class

    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize
        Public ReadOnly Property Pages As RadPageViewPageCollection
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Sub New()
            Pages = New RadPageViewPageCollection(Me)
            RootElement.Children.Add(New RadPageViewStripElement(Me))
        End Sub
        Public Function GetChildAt(index As Integer) As RadElement
            Return RootElement.GetChildAt(index)
        End Function

        ''' <summary>A tab's close button: a small square at its right end.</summary>
        Private Function CloseButtonBounds(index As Integer) As Rectangle
            Dim tab = GetTabRect(index)
            Return New Rectangle(tab.Right - 16, tab.Top + (tab.Height - 12) \ 2, 12, 12)
        End Function

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            Dim tab = GetTabRect(e.Index)
            TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, Font, New Rectangle(tab.X + 4, tab.Y, tab.Width - 20, tab.Height), ForeColor, TextFormatFlags.VerticalCenter)
            Dim box = CloseButtonBounds(e.Index)
            e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 3, box.Top + 3, box.Right - 3, box.Bottom - 3)
            e.Graphics.DrawLine(SystemPens.ControlText, box.Left + 3, box.Bottom - 3, box.Right - 3, box.Top + 3)
        End Sub

        ''' <summary>A click on a tab's close button closes its page, screen and all (a closed selected page hands the
        ''' selection to its neighbour); a screen opened again gets a new page.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            For i = 0 To TabCount - 1
                If DrawMode = TabDrawMode.OwnerDrawFixed AndAlso e.Button = MouseButtons.Left AndAlso CloseButtonBounds(i).Contains(e.Location) Then
                    If i = SelectedIndex AndAlso TabCount > 1 Then SelectedIndex = If(i + 1 < TabCount, i + 1, i - 1)
                    TabPages(i).Dispose()
                    Return
                End If
            Next
            MyBase.OnMouseDown(e)
        End Sub

        Public Event SelectedPageChanged As EventHandler
        ''' <summary>Declared for the program's handler; tabs cannot be collapsed, so it is never raised.</summary>
        Public Event PageCollapsing(sender As Object, e As RadPageViewCancelEventArgs)

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub
        Public Property SelectedPage As RadPageViewPage
            Get
                Return TryCast(SelectedTab, RadPageViewPage)
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitPanelSizeInfo
        Private ReadOnly _panel As SplitPanel
        Friend Sub New(panel As SplitPanel)
            _panel = panel
        End Sub
        ''' <summary>The panel's size in pixels.</summary>
        Public Property AbsoluteSize As Size
            Get
                Return _panel.Size
            End Get
            Set(value As Size)
                _panel.Size = value
            End Set
        End Property
    End Class

    Public Class SplitPanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property SizeInfo As SplitPanelSizeInfo
        Public Sub New()
            SizeInfo = New SplitPanelSizeInfo(Me)
        End Sub
        ''' <summary>A collapsed panel is hidden.</summary>
        Public Property Collapsed As Boolean
            Get
                Return Not Visible
            End Get
            Set(value As Boolean)
                Visible = Not value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadSplitContainer
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum CheckType
        None = 0
        CheckBox = 1
        RadioButton = 2
    End Enum

    Public Enum DropPosition
        None = 0
        BeforeNode = 1
        AfterNode = 2
        AsChildNode = 3
    End Enum

    ''' <summary>The child nodes of a tree or of a node.</summary>
    Public Class RadTreeNodeCollection
        Implements IEnumerable(Of RadTreeNode)
        Private ReadOnly _nodes As TreeNodeCollection
        Friend Sub New(nodes As TreeNodeCollection)
            _nodes = nodes
        End Sub
        Public Sub Add(node As RadTreeNode)
            _nodes.Add(node)
            node.Attached()
        End Sub
        Public Sub Insert(index As Integer, node As RadTreeNode)
            _nodes.Insert(index, node)
            node.Attached()
        End Sub
        Public Sub Clear()
            _nodes.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _nodes.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As RadTreeNode
            Get
                Return CType(_nodes(index), RadTreeNode)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of RadTreeNode) Implements IEnumerable(Of RadTreeNode).GetEnumerator
            Return _nodes.OfType(Of RadTreeNode)().ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RadTreeNode
        Inherits TreeNode
        Private _checkType As CheckType

        Public Sub New()
        End Sub
        Public Sub New(text As String)
            MyBase.New(text)
        End Sub

        Public Property Value As Object
        ''' <summary>The node's name; its text while none is set.</summary>
        Public Shadows Property Name As String
            Get
                Return If(String.IsNullOrEmpty(MyBase.Name), Text, MyBase.Name)
            End Get
            Set(value As String)
                MyBase.Name = value
            End Set
        End Property
        ''' <summary>
        ''' These colours and Image are only stored; the node is drawn by the WinForms TreeView
        ''' without them.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BackColor3 As Color
        Public Property BackColor4 As Color
        Public Property BorderColor As Color
        Public Property Image As Image

        Public Shadows ReadOnly Property Nodes As RadTreeNodeCollection
            Get
                Return New RadTreeNodeCollection(MyBase.Nodes)
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As RadTreeNode
            Get
                Return TryCast(MyBase.Parent, RadTreeNode)
            End Get
        End Property

        ''' <summary>The check box state: Off = 0, On = 1.</summary>
        Public Property CheckState As ToggleState
            Get
                Return If(Checked, ToggleState.On, ToggleState.Off)
            End Get
            Set(value As ToggleState)
                Checked = (value = ToggleState.On)
            End Set
        End Property

        ''' <summary>A node with a check box or radio button turns on the tree's check boxes.</summary>
        Public Property CheckType As CheckType
            Get
                Return _checkType
            End Get
            Set(value As CheckType)
                _checkType = value
                Attached()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return TreeView IsNot Nothing AndAlso TreeView.SelectedNode Is Me
            End Get
            Set(value As Boolean)
                If TreeView Is Nothing Then Return
                If value Then
                    TreeView.SelectedNode = Me
                ElseIf TreeView.SelectedNode Is Me Then
                    TreeView.SelectedNode = Nothing
                End If
            End Set
        End Property

        Friend Sub Attached()
            ' WinForms TreeView.CheckBoxes applies to the whole tree, so one node with a CheckType
            ' gives every node a check box, and a RadioButton node shows a check box too; Telerik
            ' draws check boxes and radio buttons per node.
            If TreeView IsNot Nothing AndAlso _checkType <> CheckType.None Then TreeView.CheckBoxes = True
            Dim tree = TryCast(TreeView, RadTreeView)
            If tree IsNot Nothing Then tree.FormatNode(Me)
        End Sub
    End Class

    Public Class RadTreeViewEventArgs
        Inherits EventArgs
        Public Sub New(node As RadTreeNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As RadTreeNode
    End Class

    Public Class RadTreeViewMouseEventArgs
        Inherits RadTreeViewEventArgs
        Public Sub New(node As RadTreeNode)
            MyBase.New(node)
        End Sub
    End Class

    Public Class RadTreeViewDragCancelEventArgs
        Inherits CancelEventArgs
        Public Property DropPosition As DropPosition
    End Class

    ''' <summary>The look of one node (its font) and of the tree (its row height).</summary>
    Public Class TreeNodeElement
        Private ReadOnly _node As RadTreeNode
        Friend Sub New(node As RadTreeNode)
            _node = node
        End Sub
        Public Property Font As Font
            Get
                Return _node.NodeFont
            End Get
            Set(value As Font)
                _node.NodeFont = value
            End Set
        End Property
    End Class

    Public Class RadTreeViewElement
        Private ReadOnly _tree As TreeView
        Friend Sub New(tree As TreeView)
            _tree = tree
        End Sub
        Public Property ItemHeight As Integer
            Get
                Return _tree.ItemHeight
            End Get
            Set(value As Integer)
                _tree.ItemHeight = value
            End Set
        End Property
    End Class

    Public Class TreeNodeFormattingEventArgs
        Inherits EventArgs
        Public Sub New(node As RadTreeNode, tree As TreeView)
            NodeElement = New TreeNodeElement(node)
            TreeElement = New RadTreeViewElement(tree)
        End Sub
        Public ReadOnly Property NodeElement As TreeNodeElement
        Public ReadOnly Property TreeElement As RadTreeViewElement
    End Class

    Public Class RadTreeView
        Inherits TreeView
        Implements ISupportInitialize
        Private _dataSource As Object
        Private _displayMember As String
        Private _hover As RadTreeNode
        Private _selected As TreeNode

        Public ReadOnly Property RootElement As New RootRadElement()
        ''' <summary>
        ''' ThemeName, AutoScroll, MultiSelect and SpacingBetweenNodes are only stored here and
        ''' change nothing in how the tree draws or selects.
        ''' </summary>
        Public Property ThemeName As String
        Public Property AutoScroll As Boolean
        Public Property MultiSelect As Boolean
        Public Property SpacingBetweenNodes As Integer

        Public Shadows Event NodeMouseClick(sender As Object, e As RadTreeViewEventArgs)
        Public Shadows Event NodeMouseDoubleClick(sender As Object, e As RadTreeViewEventArgs)
        Public Event NodeMouseMove(sender As Object, e As RadTreeViewMouseEventArgs)
        Public Event NodeMouseLeave(sender As Object, e As RadTreeViewEventArgs)
        Public Event SelectedNodeChanged(sender As Object, e As RadTreeViewEventArgs)
        Public Event NodeCheckedChanged(sender As Object, e As RadTreeViewEventArgs)
        Public Event NodeFormatting(sender As Object, e As TreeNodeFormattingEventArgs)
        ''' <summary>
        ''' DragEnding is never raised in this stub, unlike Telerik's tree, which raises it before a
        ''' dragged node is dropped.
        ''' </summary>
        Public Event DragEnding(sender As Object, e As RadTreeViewDragCancelEventArgs)

        Public Shadows ReadOnly Property Nodes As RadTreeNodeCollection
            Get
                Return New RadTreeNodeCollection(MyBase.Nodes)
            End Get
        End Property

        Public Shadows Property SelectedNode As RadTreeNode
            Get
                Return TryCast(MyBase.SelectedNode, RadTreeNode)
            End Get
            Set(value As RadTreeNode)
                MyBase.SelectedNode = value
            End Set
        End Property

        ''' <summary>Ascending sorts the nodes by text.</summary>
        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(value As SortOrder)
                ' Descending also sets Sorted, which in WinForms sorts ascending by text, and the
                ' getter then reports Ascending; Telerik's tree sorts descending.
                Sorted = (value <> SortOrder.None)
            End Set
        End Property

        ''' <summary>A DataTable or DataView: one node a row, its text from DisplayMember.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                Bind()
            End Set
        End Property

        Private Sub Bind()
            ' Anything other than a DataTable or DataView leaves the existing nodes untouched;
            ' rows become top-level nodes only, with no hierarchy.
            Dim view As DataView = If(TypeOf _dataSource Is DataTable, CType(_dataSource, DataTable).DefaultView, TryCast(_dataSource, DataView))
            If view Is Nothing Then Return
            MyBase.Nodes.Clear()
            For Each row As DataRowView In view
                Dim text = If(String.IsNullOrEmpty(_displayMember), row(0), row(_displayMember)).ToString()
                Nodes.Add(New RadTreeNode(text))
            Next
        End Sub

        Friend Sub FormatNode(node As RadTreeNode)
            RaiseEvent NodeFormatting(Me, New TreeNodeFormattingEventArgs(node, Me))
        End Sub

        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            ' The node is selected on a click with any button, whereas a plain WinForms TreeView
            ' does not move SelectedNode on a right click.
            MyBase.SelectedNode = e.Node
            RaiseEvent NodeMouseClick(Me, New RadTreeViewEventArgs(TryCast(e.Node, RadTreeNode)))
        End Sub

        Protected Overrides Sub OnNodeMouseDoubleClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseDoubleClick(e)
            RaiseEvent NodeMouseDoubleClick(Me, New RadTreeViewEventArgs(TryCast(e.Node, RadTreeNode)))
        End Sub

        ''' <summary>SelectedNodeChanged is raised once for a change of the selected node: Mono's mouse-up selects again
        ''' the node the click has already selected.</summary>
        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If e.Node Is _selected Then Return
            _selected = e.Node
            RaiseEvent SelectedNodeChanged(Me, New RadTreeViewEventArgs(TryCast(e.Node, RadTreeNode)))
        End Sub

        Protected Overrides Sub OnAfterCheck(e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            Dim node = TryCast(e.Node, RadTreeNode)
            ' A checked radio-button node unchecks its radio-button siblings.
            If node IsNot Nothing AndAlso node.Checked AndAlso node.CheckType = CheckType.RadioButton Then
                Dim siblings = If(node.Parent Is Nothing, Nodes, node.Parent.Nodes)
                For Each other In siblings
                    If other IsNot node AndAlso other.CheckType = CheckType.RadioButton Then other.Checked = False
                Next
            End If
            RaiseEvent NodeCheckedChanged(Me, New RadTreeViewEventArgs(node))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim node = TryCast(GetNodeAt(e.Location), RadTreeNode)
            If node IsNot _hover AndAlso _hover IsNot Nothing Then RaiseEvent NodeMouseLeave(Me, New RadTreeViewEventArgs(_hover))
            _hover = node
            If node IsNot Nothing Then RaiseEvent NodeMouseMove(Me, New RadTreeViewMouseEventArgs(node))
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hover IsNot Nothing Then RaiseEvent NodeMouseLeave(Me, New RadTreeViewEventArgs(_hover))
            _hover = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
