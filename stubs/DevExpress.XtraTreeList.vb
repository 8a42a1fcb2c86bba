' Stand-in for the DevExpress tree list, an outside component that cannot be had here: a tree
' whose nodes hold one value per column, shown in a Windows Forms tree view with the visible
' columns' values side by side. Only the members that the program calls exist.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        ''' <summary>
        ''' No cell can be edited in this stub, so these options change nothing, whereas in
        ''' DevExpress AllowEdit and ReadOnly decide whether the user may edit a column's cells in
        ''' place.
        ''' </summary>
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMoveToCustomizationForm As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInExpressionEditor As Boolean
    End Class

    Public Class TreeListColumn
        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String
        ''' <summary>
        ''' Stored only: cells always show GetDisplayText, unlike DevExpress, where the column's
        ''' editor draws and edits them.
        ''' </summary>
        Public Property ColumnEdit As RepositoryItem
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property RowIndex As Integer
        Public Property Width As Integer
        Public Property MinWidth As Integer
        ''' <summary>
        ''' Ignored here: nodes stay in the order they were added or placed by SetNodeIndex, whereas
        ''' DevExpress sorts them by a column whose SortOrder is set.
        ''' </summary>
        Public Property SortOrder As SortOrder
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
    End Class

    Public Class TreeListOptionsBand
        Public Property FixedWidth As Boolean
    End Class

    Public Class TreeListBand
        Public Property Name As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property OptionsBand As New TreeListOptionsBand
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>
    ''' The nodes of a tree list or of one node, in order.
    ''' </summary>
    Public Class TreeListNodes
        Implements IEnumerable

        Private ReadOnly _treeList As TreeList
        Private ReadOnly _parent As TreeListNode
        Friend ReadOnly List As New List(Of TreeListNode)

        Friend Sub New(ByVal treeList As TreeList, ByVal parent As TreeListNode)
            _treeList = treeList
            _parent = parent
        End Sub

        Public Function Add(ByVal ParamArray values() As Object) As TreeListNode
            Dim node As New TreeListNode(_treeList, _parent, values)
            List.Add(node)
            _treeList.RefreshView()
            Return node
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeListNode
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public ReadOnly Property LastNode As TreeListNode
            Get
                Return If(List.Count = 0, Nothing, List(List.Count - 1))
            End Get
        End Property

        Public Sub Clear()
            List.Clear()
            _treeList.OnNodesRemoved()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class TreeListNode
        Private _values As Object()
        Private _selected As Boolean
        Friend ViewNode As TreeNode

        Friend Sub New(ByVal treeList As TreeList, ByVal parent As TreeListNode, ByVal values As Object())
            Me.TreeList = treeList
            ParentNode = parent
            _values = CType(values.Clone(), Object())
            Nodes = New TreeListNodes(treeList, Me)
        End Sub

        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property ParentNode As TreeListNode
        Public ReadOnly Property Nodes As TreeListNodes
        ''' <summary>
        ''' Node images are never drawn here, unlike DevExpress, which shows them from the tree
        ''' list's image lists.
        ''' </summary>
        Public Property ImageIndex As Integer
        Public Property SelectImageIndex As Integer

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(ByVal value As Boolean)
                _selected = value
                TreeList.ShowNode(Me)
            End Set
        End Property

        Friend ReadOnly Property Siblings As TreeListNodes
            Get
                Return If(ParentNode Is Nothing, TreeList.Nodes, ParentNode.Nodes)
            End Get
        End Property

        Public Function GetValue(ByVal column As Integer) As Object
            If column < 0 OrElse column >= _values.Length Then Return Nothing
            Return _values(column)
        End Function

        Public Sub SetValue(ByVal column As Integer, ByVal value As Object)
            If column >= _values.Length Then ReDim Preserve _values(column)
            _values(column) = value
            TreeList.ShowNode(Me)
        End Sub

        Public Function GetDisplayText(ByVal column As Integer) As String
            Return If(GetValue(column) Is Nothing, "", GetValue(column).ToString())
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class TreeListOptions
        Public Property PopulateServiceColumns As Boolean
        Public Property AllowChangeBandParent As Boolean
        Public Property AllowChangeColumnParent As Boolean
        Public Property MultiSelect As Boolean
        Public Property AllowBandColumnsMultiRow As Boolean
        Public Property AllowHtmlDrawHeaders As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    Public Class TreeListAppearance
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
    End Class

    ''' <summary>
    ''' The tree list. Focusing a node selects it alone, or adds it to the selection while Ctrl is
    ''' held when multi-select is on.
    ''' </summary>
    Public Class TreeList
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _view As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .FullRowSelect = True}
        Private ReadOnly _header As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 18}
        Private _focusedNode As TreeListNode
        Private _refreshing As Boolean

        Public Event FocusedNodeChanged(ByVal sender As Object, ByVal e As FocusedNodeChangedEventArgs)

        Public Sub New()
            Nodes = New TreeListNodes(Me, Nothing)
            Controls.Add(_view)
            Controls.Add(_header)
            AddHandler _view.AfterSelect, Sub(sender As Object, e As TreeViewEventArgs)
                                              If Not _refreshing Then FocusedNode = CType(e.Node.Tag, TreeListNode)
                                          End Sub
            AddHandler _view.MouseUp, Sub(sender As Object, e As MouseEventArgs)
                                          Dim point As Point = PointToClient(_view.PointToScreen(e.Location))
                                          OnMouseUp(New MouseEventArgs(e.Button, e.Clicks, point.X, point.Y, e.Delta))
                                      End Sub
        End Sub

        Public ReadOnly Property Nodes As TreeListNodes
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        ''' <summary>
        ''' Bands are kept but not shown: the header is one line of column captions, unlike
        ''' DevExpress, which draws band headers above their columns.
        ''' </summary>
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Appearance As New TreeListAppearance
        Public ReadOnly Property OptionsBehavior As New TreeListOptions
        Public ReadOnly Property OptionsCustomization As New TreeListOptions
        Public ReadOnly Property OptionsSelection As New TreeListOptions
        Public ReadOnly Property OptionsView As New TreeListOptions
        Public Property RowHeight As Integer
        Public Property SelectImageList As Object

        Public Property FocusedNode As TreeListNode
            Get
                Return _focusedNode
            End Get
            Set(ByVal value As TreeListNode)
                If value Is _focusedNode Then Exit Property
                _focusedNode = value
                ' Only Ctrl is honoured here, whereas in DevExpress multi-select, Shift with a
                ' click also selects the range of nodes between the focused one and the clicked
                ' one.
                If Not (OptionsSelection.MultiSelect AndAlso (Control.ModifierKeys And Keys.Control) = Keys.Control) Then
                    For Each node As TreeListNode In Selection
                        node.Selected = False
                    Next
                End If
                If value IsNot Nothing Then
                    value.Selected = True
                    _refreshing = True
                    _view.SelectedNode = value.ViewNode
                    _refreshing = False
                End If
                RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs())
            End Set
        End Property

        Public ReadOnly Property Selection As List(Of TreeListNode)
            Get
                Dim selected As New List(Of TreeListNode)
                CollectSelected(Nodes, selected)
                Return selected
            End Get
        End Property

        Private Sub CollectSelected(ByVal nodes As TreeListNodes, ByVal selected As List(Of TreeListNode))
            For Each node As TreeListNode In nodes
                If node.Selected Then selected.Add(node)
                CollectSelected(node.Nodes, selected)
            Next
        End Sub

        Public Function GetNodeIndex(ByVal node As TreeListNode) As Integer
            If node Is Nothing Then Return -1
            Return node.Siblings.List.IndexOf(node)
        End Function

        Public Sub SetNodeIndex(ByVal node As TreeListNode, ByVal index As Integer)
            If node Is Nothing Then Exit Sub
            Dim siblings As List(Of TreeListNode) = node.Siblings.List
            siblings.Remove(node)
            siblings.Insert(Math.Max(0, Math.Min(index, siblings.Count)), node)
            RefreshView()
        End Sub

        ''' <summary>
        ''' Deletes the selected nodes; the focus then moves to the nearest node that remains: the
        ''' next sibling, else the previous one, else the parent.
        ''' </summary>
        Public Sub DeleteSelectedNodes()
            Dim nearest As TreeListNode = _focusedNode
            Do While nearest IsNot Nothing AndAlso IsDeleted(nearest)
                Dim siblings As List(Of TreeListNode) = nearest.Siblings.List
                Dim index As Integer = siblings.IndexOf(nearest)
                Dim candidate As TreeListNode = siblings.Skip(index + 1).FirstOrDefault(Function(n) Not IsDeleted(n))
                If candidate Is Nothing Then candidate = siblings.Take(index).LastOrDefault(Function(n) Not IsDeleted(n))
                nearest = If(candidate, nearest.ParentNode)
            Loop
            For Each node As TreeListNode In Selection
                node.Siblings.List.Remove(node)
            Next
            _focusedNode = Nothing
            RefreshView()
            FocusedNode = nearest
        End Sub

        Private Shared Function IsDeleted(ByVal node As TreeListNode) As Boolean
            Do While node IsNot Nothing
                If node.Selected Then Return True
                node = node.ParentNode
            Loop
            Return False
        End Function

        Friend Sub OnNodesRemoved()
            If _focusedNode IsNot Nothing AndAlso Not Contains(Nodes, _focusedNode) Then FocusedNode = Nothing
            RefreshView()
        End Sub

        Private Shared Function Contains(ByVal nodes As TreeListNodes, ByVal target As TreeListNode) As Boolean
            For Each node As TreeListNode In nodes
                If node Is target OrElse Contains(node.Nodes, target) Then Return True
            Next
            Return False
        End Function

        Private Function VisibleColumns() As List(Of TreeListColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        Friend Sub ShowNode(ByVal node As TreeListNode)
            If node.ViewNode Is Nothing Then Exit Sub
            ' Visible columns share one line of text joined by " | ", so Width, MinWidth and cell
            ' appearance have no effect, unlike the separate sized cells DevExpress draws.
            Dim text As String = String.Join(" | ", VisibleColumns().Select(Function(c) node.GetDisplayText(Columns.IndexOf(c))))
            If node.ViewNode.Text <> text Then node.ViewNode.Text = text
            Dim backColor As Color = If(node.Selected, SystemColors.Highlight, _view.BackColor)
            If node.ViewNode.BackColor <> backColor Then node.ViewNode.BackColor = backColor
        End Sub

        Friend Sub RefreshView()
            _refreshing = True
            _view.BeginUpdate()
            _view.Nodes.Clear()
            AddViewNodes(Nodes, _view.Nodes)
            ' Each rebuild, which follows every Add and reorder, expands every node, so a node the
            ' user collapsed opens again, whereas DevExpress keeps each node's expanded state.
            _view.ExpandAll()
            If _focusedNode IsNot Nothing Then _view.SelectedNode = _focusedNode.ViewNode
            _view.EndUpdate()
            _refreshing = False
        End Sub

        Private Sub AddViewNodes(ByVal nodes As TreeListNodes, ByVal viewNodes As TreeNodeCollection)
            For Each node As TreeListNode In nodes
                node.ViewNode = viewNodes.Add("")
                node.ViewNode.Tag = node
                ShowNode(node)
                AddViewNodes(node.Nodes, node.ViewNode.Nodes)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The header is written only here, so captions or visibility changed after EndInit are
            ' not shown in it, unlike DevExpress, which redraws its headers.
            _header.Text = String.Join(" | ", VisibleColumns().Select(Function(c) c.Caption))
        End Sub
    End Class

End Namespace
