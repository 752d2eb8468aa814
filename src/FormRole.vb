' Edits one security role: its description, the application pages it may open and the reports it
' may run. Set_RoleID is called before the form loads, and the Load handler runs Init. Init
' fetches the role, all page permission items and the role's granted items, groups the pages into
' a two-level tree, ticks the granted nodes, and builds a report tree from the security service.
' The save handler reads the ticks back, rebuilds the role's page grants and a full
' report-permission table, and writes all three inside one transaction. The role table DTR and the
' item table DTP are shared between Init and the save handler.
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_Setting
Imports DevExpress.XtraTreeList.Nodes
Imports System.ComponentModel
Imports System.Transactions

Public Class FormRole

    ''' <summary>
    ''' Captions and super tips come from MYLanguage. The constructor calls this once the designer
    ''' controls exist.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_RoleInformation
        LblTitle.Text = MYLanguage.Str_RoleInformation

        LblRole.Text = MYLanguage.Lbl_Role
        LblDesc.Text = MYLanguage.Lbl_Description
        LblPermission.Text = "Function Permission"

        TxtRole.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Role, MYLanguage.Stc_RoleEnter)
        TxtDescription.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)

        BtnSave.Text = MYLanguage.Btn_Save
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub


    ''' <summary>
    ''' Empty means a new role is being created. A non-empty value puts the form in edit mode, where
    ''' the ID box is locked and only the description can change.
    ''' </summary>
    Dim m_RoleID As String = ""
    ''' <summary>
    ''' Holds the role row loaded by Init. In edit mode the save handler changes DTR(0); for a new
    ''' role it clears the table and adds one row. The table is then sent to Update_UserRole.
    ''' </summary>
    Private DTR As dsClSecurity._UserRoleDataTable = New dsClSecurity._UserRoleDataTable
    ''' <summary>
    ''' Holds every page permission item. Init adds a ParentId column to it, and the save handler
    ''' looks up item IDs in it by ItemName.
    ''' </summary>
    Private DTP As dsClSecurity._UserPermissionDataTable = New dsClSecurity._UserPermissionDataTable


    ''' <summary>
    ''' Must be called before the form loads, because Init reads m_RoleID from the Load handler.
    ''' </summary>
    Public Sub Set_RoleID(ByVal v_sRoleID As String)
        m_RoleID = v_sRoleID
    End Sub

    Public Sub Init()
        Try
            DTP = SettingService.Get_UserPermission()
            Dim DTP1 As New dsClSecurity._User_RolePermissionDataTable
            ' In edit mode this loads the description and the granted items into DTP1. For a new
            ' role DTP1 stays empty, so every page starts unticked.
            If m_RoleID <> "" Then
                DTR = SettingService.Get_UserRoleByRoleID(m_RoleID)
                If DTR.Rows.Count > 0 Then
                    TxtRole.Text = m_RoleID
                    TxtDescription.Text = DTR(0).Description
                    DTP1 = SettingService.Get_User_RolePermissionByRoleID(m_RoleID)
                End If
            End If
            ' The guard keeps Columns.Add from throwing if the returned table already has a
            ' ParentId column.
            If DTP.Columns.Contains("ParentId") = False Then
                DTP.Columns.Add("ParentId", GetType(String))
            End If
            Dim lstParent As List(Of String) = New List(Of String)
            For index = 0 To DTP.Rows.Count - 1
                ' Only a " -" after the first character starts a group. For example, "SALES -
                ' Invoice" gives IndexOf 5, so the prefix "SALES" is lowered and title-cased to
                ' "Sales", which becomes both the ParentId and a new group name.
                If DTP(index).ItemName.IndexOf(" -") > 0 Then
                    Dim parentName As String = DTP(index).ItemName.Substring(0, DTP(index).ItemName.IndexOf(" -"))
                    parentName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(parentName.Trim().ToLower())
                    DTP(index)("ParentId") = parentName
                    If lstParent.Contains(parentName) = False Then
                        lstParent.Add(parentName)
                    End If
                Else
                    ' "1" marks an ungrouped item. The check loops below and in the save handler
                    ' treat these as top-level nodes that carry their own tick.
                    DTP(index)("ParentId") = "1"
                End If
            Next
            If m_RoleID <> "" Then
                TxtRole.Enabled = False
            Else
                TxtRole.Enabled = True
            End If

            'treelist
            Dim lstPagePermission As BindingList(Of PagePermissionModel) = New BindingList(Of PagePermissionModel)
            'add parent
            For Each item As String In lstParent
                ' Each group node uses its title-cased name as both key and caption and hangs
                ' under RootValue "0". It starts unticked and takes its state from its children.
                lstPagePermission.Add(New PagePermissionModel(item, item, "0", False))
            Next
            'add child
            For i = 0 To DTP.Rows.Count - 1
                ' An item starts ticked when its qItemID appears anywhere in the role's granted
                ' rows in DTP1.
                Dim i_IsChecked As Boolean = False
                For j = 0 To DTP1.Rows.Count - 1
                    If DTP(i).qItemID = DTP1(j).qItemID Then
                        i_IsChecked = True
                        Exit For
                    End If
                Next
                lstPagePermission.Add(New PagePermissionModel(DTP(i).qItemID, DTP(i).ItemName, DTP(i)("ParentId"), i_IsChecked))
            Next
            treelistPagePermission.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
            treelistPagePermission.OptionsView.RootCheckBoxStyle = DevExpress.XtraTreeList.NodeCheckBoxStyle.Check
            treelistPagePermission.OptionsBehavior.AllowRecursiveNodeChecking = True
            treelistPagePermission.KeyFieldName = "qItemId"
            treelistPagePermission.ParentFieldName = "ParentId"
            treelistPagePermission.OptionsSelection.MultiSelect = True
            treelistPagePermission.RootValue = "0"
            treelistPagePermission.DataSource = lstPagePermission
            treelistPagePermission.Columns("IsChecked").Visible = False
            treelistPagePermission.Columns("ItemName").Caption = "Page Name"
            ' Only ungrouped items and group children get an explicit state. Passing True as the
            ' recursive flag lets group nodes follow their children, because
            ' AllowRecursiveNodeChecking is on.
            For Each node As TreeListNode In treelistPagePermission.Nodes
                If node("ParentId").Equals("1") Then
                    If node("IsChecked").Equals(True) Then
                        treelistPagePermission.SetNodeCheckState(node, CheckState.Checked, True)
                    Else
                        treelistPagePermission.SetNodeCheckState(node, CheckState.Unchecked, True)
                    End If
                End If
                For Each child As TreeListNode In node.Nodes
                    If child("IsChecked").Equals(True) Then
                        treelistPagePermission.SetNodeCheckState(child, CheckState.Checked, True)
                    Else
                        treelistPagePermission.SetNodeCheckState(child, CheckState.Unchecked, True)
                    End If
                Next
            Next
            treelistPagePermission.CollapseAll()

            'List Report
            FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()
            treeListReportPermission.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
            treeListReportPermission.OptionsView.RootCheckBoxStyle = DevExpress.XtraTreeList.NodeCheckBoxStyle.Check
            treeListReportPermission.OptionsBehavior.AllowRecursiveNodeChecking = True
            treeListReportPermission.KeyFieldName = "qRepID"
            treeListReportPermission.ParentFieldName = "ParentId"
            treeListReportPermission.OptionsSelection.MultiSelect = True
            treeListReportPermission.RootValue = "0"
            ' Rows are keyed by qRepID and linked by ParentId. The qRoleID, ReportType and
            ' IsAllowed columns are hidden, but the check loops and the save handler still read
            ' them.
            Dim dTableReportPermission As RS_Security.dsClSecurity._User_Role_ReportPermission_GetDataDataTable = FendarenServices.SecurityService.User_Role_ReportPermission_GetData(m_RoleID)
            treeListReportPermission.DataSource = dTableReportPermission
            treeListReportPermission.Columns("qRoleID").Visible = False
            treeListReportPermission.Columns("ReportType").Visible = False
            treeListReportPermission.Columns("IsAllowed").Visible = False
            treeListReportPermission.Columns("RepDesc").Caption = "Report Name"
            ' The tree has three levels. Ticks are set on second-level nodes whose ParentId is "2"
            ' or "3" and on every third-level node. Top-level nodes are left to follow their
            ' children.
            For Each node As TreeListNode In treeListReportPermission.Nodes
                For Each child As TreeListNode In node.Nodes
                    If child("ParentId").Equals("2") OrElse child("ParentId").Equals("3") Then
                        If child("IsAllowed").Equals(True) Then
                            treeListReportPermission.SetNodeCheckState(child, CheckState.Checked, True)
                        Else
                            treeListReportPermission.SetNodeCheckState(child, CheckState.Unchecked, True)
                        End If
                    End If
                    For Each ChildItem As TreeListNode In child.Nodes
                        If ChildItem("IsAllowed").Equals(True) Then
                            treeListReportPermission.SetNodeCheckState(ChildItem, CheckState.Checked, True)
                        Else
                            treeListReportPermission.SetNodeCheckState(ChildItem, CheckState.Unchecked, True)
                        End If
                    Next
                Next
            Next
            treeListReportPermission.CollapseAll()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is written unless the role validation passes.
            If DvpRole.Validate = True Then
                If m_RoleID <> "" Then
                    ' Edit mode changes only the description on the row Init loaded; the role ID
                    ' stays the same.
                    DTR(0).Description = TxtDescription.Text
                Else
                    Dim DTRole As New dsClSecurity._UserRoleDataTable
                    ' For a new role, an ID that already exists on the server is rejected before
                    ' any row is built.
                    DTRole = SettingService.Get_UserRoleByRoleID(TxtRole.Text)
                    If DTRole.Rows.Count > 0 Then
                        MessageBox.Show("Role ID " & TxtRole.Text & MYLanguage.Str_AlreadyExist, MYLanguage.Str_RecordExist, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' Clearing first leaves DTR holding exactly one row, the role being created.
                    DTR.Clear()
                    Dim T As dsClSecurity._UserRoleRow = DTR.New_UserRoleRow
                    T.qRoleID = TxtRole.Text
                    T.Description = TxtDescription.Text
                    DTR.Rows.Add(T)
                End If
                Dim DTP1 As New dsClSecurity._User_RolePermissionDataTable
                DTP1 = SettingService.Get_User_RolePermissionByRoleID(m_RoleID)
                For Each Rcd As dsClSecurity._User_RolePermissionRow In DTP1
                    ' Delete only marks each existing grant as deleted. The update call can then
                    ' apply those deletions together with the ticked rows added below, so the
                    ' role's grants are replaced by the current ticks.
                    Rcd.Delete()
                Next

                ' This walk mirrors Init. A ticked ungrouped top-level item is saved, and so is
                ' every ticked child under any top-level node. Group nodes are never saved, since
                ' they have no row in DTP.
                For Each node As TreeListNode In treelistPagePermission.Nodes
                    If node("ParentId").Equals("1") Then
                        If node.Checked Then
                            Dim Perm As dsClSecurity._User_RolePermissionRow = DTP1.New_User_RolePermissionRow
                            Perm.qRoleID = TxtRole.Text
                            Dim rowfound() As DataRow
                            ' The item ID is recovered by matching the caption in DTP, and the
                            ' first match's qItemID is used. Single quotes are doubled so a name
                            ' containing an apostrophe still forms a valid filter expression.
                            rowfound = DTP.Select("ItemName = '" & node("ItemName").ToString.Replace("'", "''") + "'")
                            Perm.qItemID = rowfound(0)("qItemID")
                            DTP1.Rows.Add(Perm)
                        End If
                    End If
                    For Each child As TreeListNode In node.Nodes
                        If child.Checked Then
                            Dim Perm As dsClSecurity._User_RolePermissionRow = DTP1.New_User_RolePermissionRow
                            Perm.qRoleID = TxtRole.Text
                            Dim rowfound() As DataRow
                            rowfound = DTP.Select("ItemName = '" & child("ItemName").ToString.Replace("'", "''") + "'")
                            Perm.qItemID = rowfound(0)("qItemID")
                            DTP1.Rows.Add(Perm)
                        End If
                    Next
                Next

                ' Unlike page grants, every report node is written whether ticked or not, with
                ' IsAllowed carrying its tick, so the update receives the role's full report set.
                Dim dtReportPermission As DataTable = New DataTable()
                dtReportPermission.TableName = "_User_Role_ReportPermission"
                dtReportPermission.Columns.Add("qRoleId", GetType(String))
                dtReportPermission.Columns.Add("ReportType", GetType(String))
                dtReportPermission.Columns.Add("qRepID", GetType(String))
                dtReportPermission.Columns.Add("IsAllowed", GetType(Boolean))
                For Each node As TreeListNode In treeListReportPermission.Nodes
                    For Each child As TreeListNode In node.Nodes
                        ' The levels match Init's walk: second-level nodes under ParentId "2" or
                        ' "3", plus every third-level node.
                        If child("ParentId").Equals("2") OrElse child("ParentId").Equals("3") Then
                            Dim dtCommandCenter = dtReportPermission.NewRow
                            dtCommandCenter("qRoleId") = TxtRole.Text
                            dtCommandCenter("ReportType") = child("ReportType")
                            dtCommandCenter("qRepID") = child("qRepID")
                            dtCommandCenter("IsAllowed") = child.Checked
                            dtReportPermission.Rows.Add(dtCommandCenter)
                        End If
                        For Each childItem As TreeListNode In child.Nodes
                            Dim dtRow = dtReportPermission.NewRow
                            dtRow("qRoleId") = TxtRole.Text
                            dtRow("ReportType") = childItem("ReportType")
                            dtRow("qRepID") = childItem("qRepID")
                            dtRow("IsAllowed") = childItem.Checked
                            dtReportPermission.Rows.Add(dtRow)
                        Next
                    Next
                Next

                ' All three updates run in one ambient transaction. Complete is reached only if
                ' none of them throws, and disposing the scope without Complete aborts it, so work
                ' enlisted in it is rolled back.
                Using Scope As New TransactionScope
                    Try
                        SettingService.Update_UserRole(DTR)
                        SettingService.Update_User_RolePermission(DTP1)
                        FendarenServices.SecurityService.User_Role_ReportPermission_Update(dtReportPermission)
                        Scope.Complete()
                        Scope.Dispose()
                        ' The confirmation and closing of the form happen only after the scope has
                        ' been completed.
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Me.Close()
                    Catch ex As Exception
                        Scope.Dispose()
                        ' HandleException applies "PresentationPolicy" and rethrows only when it
                        ' returns True. Otherwise the error ends here and the form stays open for
                        ' another try.
                        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
                    End Try
                End Using
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Running Init from Load lets a role ID passed to Set_RoleID after construction take
            ' effect.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This is the row type bound to the page tree. qItemID is the node key, and ParentId holds a
    ''' group name, "0" for a group node or "1" for an ungrouped item. IsChecked only seeds the
    ''' first tick and is hidden as a column.
    ''' </summary>
    Private Class PagePermissionModel
        Public ReadOnly Property qItemID As String
        Public ReadOnly Property ItemName As String
        Public ReadOnly Property ParentId As String
        Public ReadOnly Property IsChecked As Boolean
        Public Sub New(ByVal p_qItemID As String, p_ItemName As String, p_ParentId As String, p_IsChecked As Boolean)
            qItemID = p_qItemID
            ItemName = p_ItemName
            ParentId = p_ParentId
            IsChecked = p_IsChecked
        End Sub
    End Class

    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent, because it writes to controls that the designer
    ''' call creates.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
End Class
