' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.TreeList.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns

Namespace DevExpress.XtraTreeList
    Public Class TreeList
        Inherits System.Windows.Forms.UserControl
        Implements DevExpress.XtraPrinting.IBasePrintable
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private ReadOnly m_Tree As New TreeView()
        Private m_DataSource As Object
        Private m_Props As PropertyDescriptorCollection
        Private m_Updating As Boolean

        Public Sub New()
            m_Columns = New TreeListColumnCollection(Me)
            m_Nodes = New TreeListNodes(Me, Nothing)
            m_Tree.Dock = DockStyle.Fill
            m_Tree.HideSelection = False
            Controls.Add(m_Tree)
            AddHandler m_Tree.AfterSelect, AddressOf Tree_AfterSelect
            AddHandler m_Tree.AfterCheck, AddressOf Tree_AfterCheck
            AddHandler m_Tree.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Private ReadOnly m_Columns As TreeListColumnCollection
        Private ReadOnly m_Nodes As TreeListNodes

        Public ReadOnly Property Columns As TreeListColumnCollection
            Get
                Return m_Columns
            End Get
        End Property

        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return m_Nodes
            End Get
        End Property

        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Property RootValue As Object = 0
        Public Property StateImageList As Object
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior()
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection()
        Public ReadOnly Property OptionsView As New TreeListOptionsView()

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Event GetStateImage As GetStateImageEventHandler
        Public Event AfterCheckNode As NodeEventHandler

        ''' <summary>The records: a DataTable or a list of objects, shown as nodes by KeyFieldName and ParentFieldName.</summary>
        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                PopulateColumns()
                Rebuild()
            End Set
        End Property

        Private Sub PopulateColumns()
            Dim list As IList = If(m_DataSource Is Nothing, Nothing, ListBindingHelper.GetList(m_DataSource))
            m_Props = If(list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(list))
            If m_Props Is Nothing OrElse m_Columns.Count > 0 Then Return
            Dim i As Integer = 0
            For Each p As PropertyDescriptor In m_Props
                If Not OptionsBehavior.PopulateServiceColumns AndAlso (String.Equals(p.Name, KeyFieldName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(p.Name, ParentFieldName, StringComparison.OrdinalIgnoreCase)) Then Continue For
                m_Columns.Add(New TreeListColumn() With {.FieldName = p.Name, .Caption = p.Name, .Visible = True, .VisibleIndex = i})
                i += 1
            Next
        End Sub

        Friend Function GetValue(record As Object, fieldName As String) As Object
            If record Is Nothing OrElse m_Props Is Nothing Then Return Nothing
            Dim p As PropertyDescriptor = m_Props.Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(record))
        End Function

        Friend Sub SetValue(record As Object, fieldName As String, value As Object)
            Dim p As PropertyDescriptor = If(m_Props Is Nothing, Nothing, m_Props.Find(fieldName, True))
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then p.SetValue(record, value)
        End Sub

        Private Sub Rebuild()
            m_Updating = True
            m_Tree.BeginUpdate()
            m_Tree.Nodes.Clear()
            m_Nodes.Clear()
            ' Radio style shows no marks at all here, while DevExpress draws radio buttons; only
            ' Check style or ShowCheckBoxes turns on the TreeView check boxes.
            m_Tree.CheckBoxes = OptionsView.CheckBoxStyle = DefaultNodeCheckBoxStyle.Check OrElse OptionsView.ShowCheckBoxes
            Dim list As IList = If(m_DataSource Is Nothing, Nothing, ListBindingHelper.GetList(m_DataSource))
            If list IsNot Nothing Then
                Dim all As New List(Of TreeListNode)
                Dim id As Integer = 0
                For Each rec As Object In list
                    Dim n As New TreeListNode(Me, rec, id)
                    id += 1
                    all.Add(n)
                Next
                Dim byKey As New Dictionary(Of String, TreeListNode)
                For Each n As TreeListNode In all
                    Dim k As String = Convert.ToString(GetValue(n.Record, KeyFieldName))
                    If Not byKey.ContainsKey(k) Then byKey(k) = n
                Next
                For Each n As TreeListNode In all
                    Dim pk As String = Convert.ToString(GetValue(n.Record, ParentFieldName))
                    Dim parent As TreeListNode = Nothing
                    If pk <> Convert.ToString(RootValue) AndAlso byKey.TryGetValue(pk, parent) AndAlso parent IsNot n Then
                        parent.Nodes.AddNode(n)
                    Else
                        m_Nodes.AddNode(n)
                    End If
                Next
                ' StateImageList and any NodeImageIndex a handler sets are never used here, so no
                ' state images appear, unlike DevExpress.
                For Each n As TreeListNode In all
                    RaiseEvent GetStateImage(Me, New GetStateImageEventArgs(n))
                Next
            End If
            m_Tree.EndUpdate()
            m_Updating = False
        End Sub

        ''' <summary>The text a node shows: its visible columns' values.</summary>
        Friend Function TextOf(n As TreeListNode) As String
            ' Instead of cells under column headers as in DevExpress, each node shows one label
            ' that joins its visible columns' values, in VisibleIndex order, with two spaces
            ' between them.
            Dim cols = m_Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Return String.Join("  ", cols.Select(Function(c) n.GetDisplayText(c)))
        End Function

        Public Property FocusedNode As TreeListNode
            Get
                Return If(m_Tree.SelectedNode Is Nothing, Nothing, DirectCast(m_Tree.SelectedNode.Tag, TreeListNode))
            End Get
            Set(value As TreeListNode)
                m_Tree.SelectedNode = If(value Is Nothing, Nothing, value.TreeNode)
            End Set
        End Property

        Public Property FocusedColumn As TreeListColumn

        Private m_LastFocused As TreeListNode

        Private Sub Tree_AfterSelect(sender As Object, e As TreeViewEventArgs)
            Dim n As TreeListNode = DirectCast(e.Node.Tag, TreeListNode)
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(m_LastFocused, n))
            m_LastFocused = n
        End Sub

        Private Sub Tree_AfterCheck(sender As Object, e As TreeViewEventArgs)
            If m_Updating Then Return
            Dim n As TreeListNode = DirectCast(e.Node.Tag, TreeListNode)
            ' Only the descendants follow the checked node here, whereas DevExpress with recursive
            ' checking also updates the parents' check states.
            If OptionsBehavior.AllowRecursiveNodeChecking Then
                m_Updating = True
                SetChildrenChecked(n, e.Node.Checked)
                m_Updating = False
            End If
            ' The TreeView raises AfterCheck for changes made from code as well, so AfterCheckNode
            ' fires after Checked, CheckState and SetNodeCheckState calls too, whereas DevExpress
            ' raises it only for an end user's check.
            RaiseEvent AfterCheckNode(Me, New NodeEventArgs(n))
        End Sub

        Private Sub SetChildrenChecked(n As TreeListNode, value As Boolean)
            For Each c As TreeListNode In n.Nodes
                c.TreeNode.Checked = value
                SetChildrenChecked(c, value)
            Next
        End Sub

        Public Sub SetNodeCheckState(node As TreeListNode, state As CheckState, Optional recursive As Boolean = False)
            node.TreeNode.Checked = state = CheckState.Checked
            If recursive Then SetChildrenChecked(node, node.TreeNode.Checked)
        End Sub

        Public Function GetFocusedRowCellDisplayText(column As TreeListColumn) As String
            Return If(FocusedNode Is Nothing, "", FocusedNode.GetDisplayText(column))
        End Function

        Public Function GetFocusedRowCellDisplayText(fieldName As String) As String
            Return If(FocusedNode Is Nothing, "", FocusedNode.GetDisplayText(fieldName))
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return If(FocusedNode Is Nothing, Nothing, FocusedNode.GetValue(fieldName))
        End Function

        ''' <summary>Shows the visible columns' values again in every node's text.</summary>
        Friend Sub RefreshTexts()
            Dim walk As Action(Of TreeListNodes) = Nothing
            walk = Sub(nodes As TreeListNodes)
                       For Each n As TreeListNode In nodes
                           n.TreeNode.Text = TextOf(n)
                           walk(n.Nodes)
                       Next
                   End Sub
            walk(m_Nodes)
        End Sub

        Public Sub CollapseAll()
            m_Tree.CollapseAll()
        End Sub

        Public Sub ExpandAll()
            m_Tree.ExpandAll()
        End Sub

        Public Sub RefreshDataSource()
            Rebuild()
        End Sub

        ''' <summary>
        ''' BeginUpdate, EndUpdate and BestFitColumns do nothing here, whereas DevExpress suspends
        ''' repainting between the first two and sizes the columns to their content with the third.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        Public Sub BestFitColumns()
        End Sub
    End Class
End Namespace
