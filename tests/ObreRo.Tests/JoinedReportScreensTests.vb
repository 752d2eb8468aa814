Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraGrid
Imports ObreRo

' The report screens that the code creates and that no file of the first commit defined
' (../shared/inventory/unreached.txt, section F), each opened as its caller opens it.
Public Class JoinedReportScreensTests

    ' REPORT > Crystal Reports: a right-click on a report of the tree and "Add to Favorite" stores the
    ' report as the user's favourite and lists it in the user's favourite reports widget.
    <Fact>
    Public Sub CrystalReportsAddsTheRightClickedReportToTheFavouriteWidget()
        SignIn()
        ' the user has the favourites widget on the reporting home (as FormWidgetSetting stores it)
        Dim widgets As DataTable = AppServer.Store.Table("_RptWidgetUser")
        Dim widget As DataRow = widgets.Rows.Add()
        widget("U_ID") = "admin"
        widget("qWidgetType") = "FAV"
        widgets.AcceptChanges()
        Dim listed As List(Of String) = Nothing
        Try
            Dim UC As New UcRRMain
            OpenTab(UC, "Crystal Report",
                    Sub()
                        Dim treeSdf As TreeView = Find(Of TreeView)(UC, "TreeSDF")
                        treeSdf.Nodes(1).Expand()
                        Dim report As TreeNode = treeSdf.Nodes(1).Nodes(0)
                        ' the user picks the report, right-clicks it and clicks "Add to Favorite"
                        ClickOn(treeSdf, report.Bounds, MouseButtons.Left)
                        ClickOn(treeSdf, report.Bounds, MouseButtons.Right)
                        ClickOn(UC.TreeContextMenuStrip, UC.AddToFavoriteToolStripMenuItem.Bounds, MouseButtons.Left)
                        UC.TreeContextMenuStrip.Close()
                        listed = ListedIn(Find(Of GridControl)(Find(Of UCRRFav)(UC, "UCWidgetFAV"), "Grid_Data"), "qRptID")
                    End Sub)
        Finally
            widgets.Rows.Remove(widget)
        End Try
        Assert.Equal({"102"}, listed.ToArray())
        Assert.Single(AppServer.Store.Table("_RptWidget").Select("U_ID = 'admin' AND qWidgetType = 'FAV' AND qRptID = '102'"))
    End Sub

    ' A user's click within a control: the window messages of the mouse button going down and up there.
    Private Shared Sub ClickOn(ByVal target As Control, ByVal bounds As Rectangle, ByVal button As MouseButtons)
        Dim at As New IntPtr((bounds.Y + bounds.Height \ 2) << 16 Or (bounds.X + 2))
        Dim down As Integer = If(button = MouseButtons.Right, &H204, &H201)
        Dim wndProc As MethodInfo = target.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        wndProc.Invoke(target, {Message.Create(target.Handle, &H200, IntPtr.Zero, at)})
        wndProc.Invoke(target, {Message.Create(target.Handle, down, New IntPtr(If(button = MouseButtons.Right, 2, 1)), at)})
        wndProc.Invoke(target, {Message.Create(target.Handle, down + 1, IntPtr.Zero, at)})
    End Sub
End Class
