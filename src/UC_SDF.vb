' Builds a navigation tree from a flat table of wizard nodes, where AWT_AWT_ID holds each node's
' parent AWT_ID and 0 marks a root. Double-clicking a node opens an SDFGrid for that node's
' AWT_AW_ID in a new closable tab. FillSDFTree and CreateSDFTreeNode share the table's single
' DefaultView while recursing, so each loop resets the RowFilter after every child call.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraTab
Public Class UC_SDF

    Private Sub FillSDFTree()
        Try
            Dim TreeViewNodes As New RS_AutoWizard.dsClAutoWizard._AutoWizardTreeDataTable
            TreeViewNodes = AutoWizardService.GetAutoWizardTree

            ' Every row whose parent is 0 becomes a top-level node, and its subtree is built
            ' recursively below it.
            TreeViewNodes.DefaultView.RowFilter = "AWT_AWT_ID=0"
            For intRows = 0 To TreeViewNodes.DefaultView.Count - 1
                Dim ParentNode As New TreeNode
                ParentNode.Text = ConvertDataLanguage(TreeViewNodes.DefaultView(intRows)("AWT_Title").ToString)
                ParentNode.ImageIndex = TreeViewNodes.DefaultView(intRows)("AWT_Icon")
                ParentNode.SelectedImageIndex = TreeViewNodes.DefaultView(intRows)("AWT_Icon")
                ParentNode.Tag = TreeViewNodes.DefaultView(intRows)("AWT_AW_ID")
                ParentNode.ToolTipText = ConvertDataLanguage(TreeViewNodes.DefaultView(intRows)("AWT_ToolTip").ToString)
                TreeSDF.Nodes.Add(ParentNode)
                CreateSDFTreeNode(TreeViewNodes, ParentNode, TreeViewNodes.DefaultView(intRows)("AWT_ID"))
                ' The recursive call leaves the view filtered on a deeper parent. Resetting it
                ' here makes intRows index root rows again on the next pass.
                TreeViewNodes.DefaultView.RowFilter = "AWT_AWT_ID=0"
            Next intRows
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Depth-first. For example, with ParentID 5 the filter becomes "AWT_AWT_ID=5", a child with
    ''' AWT_ID 7 switches it to "=7", and the filter is set back to "=5" before the next sibling.
    ''' </summary>
    Private Sub CreateSDFTreeNode(ByVal DT As RS_AutoWizard.dsClAutoWizard._AutoWizardTreeDataTable, ByRef Node As TreeNode, ByVal ParentID As Integer)
        Try
            DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID
            For intRows As Integer = 0 To DT.DefaultView.Count - 1
                Dim tmpNode As New TreeNode
                tmpNode.Text = ConvertDataLanguage(DT.DefaultView(intRows)("AWT_Title").ToString)
                tmpNode.ImageIndex = DT.DefaultView(intRows)("AWT_Icon")
                tmpNode.SelectedImageIndex = DT.DefaultView(intRows)("AWT_Icon")
                tmpNode.Tag = DT.DefaultView(intRows)("AWT_AW_ID")
                tmpNode.ToolTipText = ConvertDataLanguage(DT.DefaultView(intRows)("AWT_ToolTip").ToString)
                Node.Nodes.Add(tmpNode)
                CreateSDFTreeNode(DT, tmpNode, DT.DefaultView(intRows)("AWT_ID"))
                ' Restores this level's filter for the same reason as in FillSDFTree. The loop
                ' bound was fixed at loop start, so the view must show the same rows again.
                DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID
            Next intRows
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TreeSDF_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeSDF.NodeMouseDoubleClick
        Try
            ' Nodes whose tag is "0" open nothing. Every other double-click adds a new tab, even
            ' when that grid is already open.
            If e.Node.Tag.ToString <> "0" Then
                Dim TabPage As New XtraTabPage
                Dim SDFControl As New SDFGrid()
                SDFControl.InitUC(e.Node.Tag.ToString)
                SDFControl.Dock = DockStyle.Fill
                SDFControl.Visible = True
                TabPage.Controls.Add(SDFControl)
                ' The tab caption comes from the grid's title label, which InitUC has already set.
                TabPage.Text = SDFControl.LblTitle.Text
                MainTabControl.TabPages.Add(TabPage)
                MainTabControl.SelectedTabPage = TabPage

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UC_SDF_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            FillSDFTree()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub MainTabControl_CloseButtonClick(sender As Object, e As EventArgs) Handles MainTabControl.CloseButtonClick
        Try
            ' The selected page is removed and then disposed, which also releases the SDFGrid it
            ' hosts.
            If MainTabControl.SelectedTabPage IsNot Nothing Then
                Dim ClosedPage As XtraTabPage = MainTabControl.SelectedTabPage
                Me.MainTabControl.TabPages.Remove(ClosedPage)
                ClosedPage.Dispose()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
