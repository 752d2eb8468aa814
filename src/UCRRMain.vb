' Builds a report browser from service data: a tree of reports the current user may see, a stack
' of widget panels, and a tab area or separate window for opened reports. Load and the refresh
' button both run Init, which fills the tree and then rebuilds the widgets. Double-clicking a
' report either sends its parameters to a web viewer or opens an in-process preview, then records
' it as recent. A right-click stores the report id in sReportID, and the context menu handler
' reads it later, so the right-click must come before any menu choice.
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraEditors
Public Class UcRRMain
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' When set before Init, the tree's roots are the rows whose title equals this value instead of
    ''' the top-level rows.
    ''' </summary>
    Public Property psRptType As String = Nothing

    ''' <summary>
    ''' Set by a right-click on a tree node and read by the context menu handler.
    ''' </summary>
    Dim sReportID As String
    ''' <summary>
    ''' Overwritten for each task row in PopulateTaskMenu, so afterwards it holds the last row's id.
    ''' </summary>
    Dim iTaskID As Integer
    ''' <summary>
    ''' Adds root nodes to TreeSDF and recurses into each root's children. The tree is not cleared
    ''' here, so callers clear it first to avoid duplicate nodes.
    ''' </summary>
    Private Sub FillSDFTree(Optional ByVal ov_Type As String = Nothing)
        Try

            Dim DT As New dsClReportWizard._ReportWizardTreeDataTable
            DT = FendarenServices.RadarReportService.GetReportWizardTreeWithPermission(SecurityManager.CurrentUser.U_ID)
            If Not IsNothing(ov_Type) Then
                ' Apostrophes are doubled for the filter expression, so a title of Client's
                ' becomes 'Client''s'.
                DT.DefaultView.RowFilter = "AWT_Title='" & ov_Type.Replace("'", "''") & "' "
            Else
                DT.DefaultView.RowFilter = "AWT_AWT_ID=0"
            End If
            '
            Dim i As Integer
            '
            For i = 0 To DT.DefaultView.Count - 1
                '
                Dim node As New TreeNode
                node.Text = ConvertDataLanguage(CStr(DT.DefaultView(i)("AWT_Title").ToString))
                node.ImageIndex = CInt(DT.DefaultView(i)("AWT_Icon"))
                node.SelectedImageIndex = CInt(DT.DefaultView(i)("AWT_Icon"))
                ' The tag holds the report id. Both click handlers ignore nodes whose tag is "0".
                node.Tag = DT.DefaultView(i)("AWT_AW_ID")
                ' Only root tooltips carry the id. For example, tooltip Sales with id 12 gives
                ' "Sales(12)".
                node.ToolTipText = ConvertDataLanguage(CStr(DT.DefaultView(i)("AWT_ToolTip").ToString)) & "(" & DT.DefaultView(i)("AWT_AW_ID") & ")"
                TreeSDF.Nodes.Add(node)
                CreateSDFTreeNode(DT, node, CInt(DT.DefaultView(i)("AWT_ID")))
                ' The recursive call leaves the shared view filtered on a child's parent id, so
                ' the starting filter is restored before the next index is read.
                DT.DefaultView.RowFilter = If(IsNothing(ov_Type), "AWT_AWT_ID=0", "AWT_Title='" & ov_Type.Replace("'", "''") & "' ")
                '
            Next
            '
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Depth-first recursion over the same DefaultView. Each level replaces the shared RowFilter
    ''' with its own parent id, so the filter must be restored after every child.
    ''' </summary>
    Private Sub CreateSDFTreeNode(ByVal DT As dsClReportWizard._ReportWizardTreeDataTable, ByRef Node As TreeNode, ByVal ParentID As Integer)
        Try
            DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID
            '
            Dim i As Integer
            '
            For i = 0 To DT.DefaultView.Count - 1
                '
                Dim child As New TreeNode
                child.Text = ConvertDataLanguage(CStr(DT.DefaultView(i)("AWT_Title").ToString))
                child.ImageIndex = CInt(DT.DefaultView(i)("AWT_Icon"))
                child.SelectedImageIndex = CInt(DT.DefaultView(i)("AWT_Icon"))
                child.Tag = DT.DefaultView(i)("AWT_AW_ID")
                child.ToolTipText = ConvertDataLanguage(CStr(DT.DefaultView(i)("AWT_ToolTip").ToString))
                Node.Nodes.Add(child)
                CreateSDFTreeNode(DT, child, CInt(DT.DefaultView(i)("AWT_ID")))
                ' Without this reset, the next index would be read from the last child's rows
                ' instead of this parent's rows.
                DT.DefaultView.RowFilter = "AWT_AWT_ID=" & ParentID
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub Init()
        Try
            FillSDFTree(psRptType)
            InitWidget()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds one UCRRFav per widget type assigned to the current user. Each is named "UCWidget"
    ''' plus the type, which is how the lookups for "UCWidgetREC" and "UCWidgetFAV" find them later.
    ''' </summary>
    Private Sub InitWidget()
        Try
            MainlayOut.Controls.Clear()
            Dim DT As New DataTable("DT")
            DT = FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidgetUser", "qWidgetType", "U_ID", SecurityManager.CurrentUser.U_ID, "=", Nothing, Nothing)
            For i = 0 To DT.Rows.Count - 1
                Dim ucWid As New UCRRFav

                ucWid.Name = "UCWidget" + DT(i)("qWidgetType").ToString

                ucWid.Dock = DockStyle.Top

                ucWid.Init(DT(i)("qWidgetType").ToString)
                MainlayOut.Controls.Add(ucWid)

            Next
            ' With no widget rows, the whole layout area is hidden rather than left empty.
            If DT.Rows.Count = 0 Then
                MainlayOut.Visible = False
            End If
            ' Lets the rebuilt widgets paint before control returns to the caller.
            Application.DoEvents()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Refreshes the task submenu: removes the items added earlier, then appends one item per task.
    ''' The items use the "Name (ID:n)" format that TaskID parses.
    ''' </summary>
    Private Sub PopulateTaskMenu()
        Try
            Dim DTTask As New DataTable
            Dim i As Integer
            Dim rowTask As DataRow
            Dim strTaskName As String
            '
            For i = 0 To AddToTaskToolStripMenuItem.DropDownItems.Count - 1
                ' Removal always works from the end. With items [New, A, B], it removes B, then A,
                ' and then leaves New in place on the last pass.
                Dim intCount = AddToTaskToolStripMenuItem.DropDownItems.Count - 1
                If AddToTaskToolStripMenuItem.DropDownItems.Item(intCount) IsNot NewToolStripMenuItem Then
                    AddToTaskToolStripMenuItem.DropDownItems.RemoveAt(intCount)
                    intCount -= 1
                End If
            Next
            DTTask = FendarenServices.UtilityService.GetLookUpData _
            ("Task_ID|TaskName", "_CollateParamSetting", Nothing, Nothing, "User_ID", "Task_ID")
            For i = 0 To DTTask.Rows.Count - 1
                rowTask = DTTask(i)
                strTaskName = CStr(rowTask("TaskName"))
                iTaskID = CInt(rowTask("Task_ID"))
                AddToTaskToolStripMenuItem.DropDownItems.Add(strTaskName & " (ID:" & iTaskID & ")")
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Takes the text after the last colon and drops ")". For example, "Monthly (ID:7)" splits into
    ''' "Monthly (ID" and "7)", giving 7. If conversion fails and the policy does not rethrow, the
    ''' result is 0.
    ''' </summary>
    Function TaskID(v_sTask As String) As Integer
        Try
            Dim str() As String = v_sTask.Split(":")
            TaskID = str(str.Length - 1).Replace(")", "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Reports with a non-"0" tag open in a web viewer when both company URL settings are non-empty
    ''' and not "0". Otherwise they open as an in-process preview.
    ''' </summary>
    Private Sub TreeSDF_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeSDF.NodeMouseDoubleClick
        Try

            If e.Node.Tag.ToString <> "0" Then
                Dim wsAuth As String
                Dim wsReportViewer As String
                wsAuth = FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
                wsReportViewer = FendarenServices.UtilityService.GetCompanySetting("WebUrlCrystalReportWebViewer")
                If Not String.IsNullOrEmpty(wsAuth) AndAlso Not String.IsNullOrEmpty(wsReportViewer) AndAlso Not wsAuth.Equals("0") AndAlso Not wsReportViewer.Equals("0") Then
                    Using frmRRAutoParam As New FormRRAutoParam()
                    Dim rptDoc As ReportDocument
                    frmRRAutoParam.GetParamCrystalReport(e.Node.Tag.ToString, rptDoc, True)
                    frmRRAutoParam.ShowDialog()

                    ' Parameter values are collected before the cancel check. Two editors sharing
                    ' a Name would make Dictionary.Add throw, which ends up in the message box
                    ' below.
                    Dim datas = frmRRAutoParam.GetParamObj
                    Dim dict As New Dictionary(Of String, String)
                    For Each obj As BaseEdit In datas
                        dict.Add(obj.Name, obj.EditValue)
                    Next
                    If frmRRAutoParam.DialogResult = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
                    ' The name-to-value map is serialized to JSON and passed as UTF-8 bytes,
                    ' together with the report path, to the web viewer form.
                    Dim jsonStr = Newtonsoft.Json.JsonConvert.SerializeObject(dict)
                    Dim data() As Byte
                    data = New System.Text.UTF8Encoding().GetBytes(jsonStr)
                    Dim oFrmCrystalWebViewer = New FormRRCrystalReportWebViewer(frmRRAutoParam.GetRptPath, data)
                    ' The viewer is shown modelessly. The Using block then disposes only the
                    ' parameter form.
                    oFrmCrystalWebViewer.Show()
                    End Using

                Else
                    Dim ucPreview As New UCRRReportPreview()
                    Dim ovRecordFound As Boolean = True
                    With ucPreview
                        Try
                            .SetRptID = e.Node.Tag.ToString()
                            ' SetParameter reports through ovRecordFound whether data exists. An
                            ' exception whose message is exactly "CANCEL" ends the handler
                            ' quietly, and any other exception reaches the outer message box.
                            .SetParameter(Nothing, Nothing, ovRecordFound)
                            ' The download button is shown only for report ids containing
                            ' "cruobclientstatement", compared without regard to case.
                            If Not e.Node.Tag.ToString.ToLower.Contains("cruobclientstatement") Then
                                ucPreview.btnDownload.Visible = False
                            Else
                                If e.Node.Tag.ToString.ToLower.Contains("cruobclientstatement") Then
                                    ucPreview.btnDownload.Visible = True
                                End If
                            End If
                            If ovRecordFound = False Then
                                Exit Sub
                            End If
                        Catch ex As Exception
                            If ex.Message = "CANCEL" Then
                                Exit Sub
                            Else
                                Throw ex
                            End If

                        End Try

                        .Dock = DockStyle.Fill
                        .Visible = True
                        ' The current parameter values are joined with "|" and stored as a recent
                        ' entry; for example, values A and B become "A|B". Errors in this step are
                        ' swallowed so the preview still opens.
                        Try
                            Dim strArr As String = ""
                            For Each arr In .arrObj
                                strArr += arr.EditValue & "|"
                            Next
                            If strArr <> "" Then
                                strArr = Mid(strArr, 1, Len(strArr) - 1)
                            End If
                            ' If no REC widget is on screen, a detached UCRRFav still records the
                            ' entry. InitWidget then rebuilds the panels from the service.
                            Dim UCFav = CType(GetControlByName("UCWidgetREC", MainlayOut), UCRRFav)
                            If IsNothing(UCFav) Then
                                UCFav = New UCRRFav
                            End If
                            UCFav.AddRecord(.SetRptID, "REC", strArr)
                            InitWidget()
                        Catch ex As Exception
                        End Try
                    End With
                    ' With "INSIDE" selected, the preview goes into a new selected tab. Any other
                    ' choice opens it in its own maximized form.
                    If Me.cmbViewType.SelectedItem = "INSIDE" Then
                        Dim tpPreview As New DevExpress.XtraTab.XtraTabPage
                        tpPreview.Controls.Add(ucPreview)
                        tpPreview.Text = e.Node.Text
                        MainTabControl.TabPages.Add(tpPreview)
                        MainTabControl.SelectedTabPage = tpPreview
                    Else
                        Dim frmTemp As New Form
                        frmTemp.Controls.Add(ucPreview)
                        frmTemp.WindowState = FormWindowState.Maximized
                        frmTemp.Show()
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MainTabControl_CloseButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles MainTabControl.CloseButtonClick
        Try

            ' Removes whichever page is currently selected.
            If Not MainTabControl.SelectedTabPage Is Nothing Then
                MainTabControl.TabPages.Remove(MainTabControl.SelectedTabPage)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRRMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The tree is cleared first because FillSDFTree only appends nodes.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            If sender Is btnRefresh Then
                TreeSDF.Nodes.Clear()
                Init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' On a right-click over a report node, the id is stored for the menu handler and the menu is
    ''' shown at the click point.
    ''' </summary>
    Private Sub TreeSDF_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeSDF.NodeMouseClick
        If e.Node.Tag <> "0" Then
            If e.Button = MouseButtons.Right Then
                sReportID = CStr(e.Node.Tag)
                e.Node.ContextMenuStrip = TreeContextMenuStrip
                e.Node.ContextMenuStrip.Show(TreeSDF, e.Location)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles both the main menu and the task submenu. Select Case True runs the first matching
    ''' branch: add to favorites, create a new task, fill the submenu when it opens, or add to the
    ''' chosen task, whose id is parsed from the item text. Widgets are rebuilt after every branch.
    ''' </summary>
    Private Sub TreeContextMenuStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TreeContextMenuStrip.ItemClicked, AddToTaskToolStripMenuItem.DropDownItemClicked
        Try
            If sReportID <> "0" Then
                Select Case True
                    Case e.ClickedItem Is AddToFavoriteToolStripMenuItem
                        Dim UCFav = CType(GetControlByName("UCWidgetFAV", MainlayOut), UCRRFav)
                        If IsNothing(UCFav) Then
                            UCFav = New UCRRFav
                        End If
                        UCFav.AddRecord(sReportID, "FAV", "")
                    Case e.ClickedItem Is NewToolStripMenuItem
                        Dim collateParam As New FormCollateParam
                        collateParam.Init(0, Nothing)
                        collateParam.AddReport(sReportID)
                        collateParam.ShowDialog()
                    Case e.ClickedItem Is AddToTaskToolStripMenuItem
                        PopulateTaskMenu()
                    Case e.ClickedItem.OwnerItem Is AddToTaskToolStripMenuItem
                        Dim collateParam As New FormCollateParam
                        Dim iTask As Integer = TaskID(e.ClickedItem.ToString)
                        collateParam.Init(iTask, "Add")
                        collateParam.AddReport(sReportID)
                        collateParam.ShowDialog()
                End Select

                InitWidget()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Report permissions are refreshed before the designer setup runs, and so before Load builds
    ''' the tree.
    ''' </summary>
    Sub New()

        FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()
    End Sub
    ''' <summary>
    ''' Sets the refresh label's text from the language resources.
    ''' </summary>
    Private Sub ApplyUIText()
        ToolStripLabel1.Text = MYLanguage.Str_PressToRefresh
    End Sub

End Class
