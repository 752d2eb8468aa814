Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The screens that the ribbon handlers of FormOnePortFolioMain.3.vb open, each created as its handler
' creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfPiece3Tests

    ' ---- Settings ----

    <Fact>
    Public Sub HolidayCalendarShowsTheCountryAndStateHolidays()
        SignIn()
        Dim oUC As New UCHoliday
        Tab(oUC, "Holiday", Sub()
                                ' Deleting a year's holidays with no country or state chosen is refused.
                                Press(oUC, "btnDeleteHoli")
                                Assert.Contains("Please select a valid Year, Country, and State.", Messages)

                                Pick(oUC, "CmbCountryID", "MY")
                                Pick(oUC, "CmbState", "SGR")
                                Press(oUC, "BtnLoad")
                                Dim nationalDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_8_31")
                                Dim labourDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_5_1")
                                Dim ordinaryDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_12_10")
                                Assert.Equal(1, CInt(nationalDay.Tag) And 1)
                                Assert.Equal(2, CInt(labourDay.Tag) And 2)
                                Assert.Equal("National Day", nationalDay.ToolTip)
                                Assert.Equal(0, CInt(ordinaryDay.Tag) And 3)
                                ' The marks come from the screen's image list (its .resx image stream).
                                Assert.NotNull(nationalDay.Image)
                            End Sub)
    End Sub

    <Fact>
    Public Sub GeneralSdfWizardShowsTheSettingTreeByParent()
        SignIn()
        Dim oUC As New UC_SDF
        Tab(oUC, "General SDF Wizard", Sub()
                                           Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
                                           Assert.Equal(New String() {"General Setting", "Equity Setting"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                                           Dim general As TreeNode = tree.Nodes(0)
                                           Assert.Equal(New String() {"Country", "Currency"}, general.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                                           Assert.Equal("COUNTRY", general.Nodes(0).Tag.ToString())
                                           Assert.Empty(tree.Nodes(1).Nodes)
                                           ' The tree's icons come from the screen's image list (its .resx image stream).
                                           Assert.Equal(1, tree.ImageList.Images.Count)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub RoleManagementListsRolesAndKeepsOneWhoseDeleteIsNotConfirmed()
        SignIn()
        Dim oUC As New UCRoleList
        Tab(oUC, "Role Management", Sub()
                                        Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                        Assert.Contains("ADMIN", Column(grid._Grid, "qRoleID"))
                                        Assert.Contains("AUDIT", Column(grid._Grid, "qRoleID"))

                                        ' Delete answered No keeps the role.
                                        grid._GridView.FocusedRowHandle = Column(grid._Grid, "qRoleID").IndexOf("VIEWER")
                                        Answers.Enqueue(DialogResult.No)
                                        grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                        Assert.Contains("VIEWER", Column(grid._Grid, "qRoleID"))
                                        Assert.Contains("Delete Request VIEWER?", Messages)
                                        Assert.Contains(StoreRows("_UserRole"), Function(r) Convert.ToString(r("qRoleID")) = "VIEWER")
                                    End Sub)
    End Sub

    ' ---- Transactions ----

    <Fact>
    Public Sub DerivativeDealEntryRecomputesOnPriceAndFeesAndClears()
        SignIn()
        Dim oUC As New UcRPDEVDealEntryScr
        Tab(oUC, "Derivative Deal Entry Screen", Sub()
                                                     Pick(oUC, "cmbFundCode", "FUND01")
                                                     Pick(oUC, "cmbBrokerCode", "BRK01")
                                                     Find(Of RadioGroup)(oUC, "RadioCFTrnCode").EditValue = "DO"
                                                     Find(Of RadioGroup)(oUC, "RadioCFLongShort").EditValue = "L"
                                                     Pick(oUC, "cmbCFStockCode", "FKLI2609")
                                                     Find(Of CalcEdit)(oUC, "CalcCFUnitFaceValue").EditValue = 2D
                                                     Find(Of CalcEdit)(oUC, "CalcCFCostPrice").EditValue = 1600D
                                                     ' A long futures deal costs face x price x the contract's multiple, paid out: 2 x 1600 x 50.
                                                     Assert.Equal(-160000D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                                     Find(Of CalcEdit)(oUC, "CalcCFBrokerage").EditValue = 10D
                                                     Find(Of CalcEdit)(oUC, "CalcCFClearingFee").EditValue = 2.5D
                                                     Assert.Equal(-160012.5D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))

                                                     Press(oUC, "btnCFClear")
                                                     Assert.Null(Find(Of LookUpEdit)(oUC, "cmbCFStockCode").EditValue)
                                                     Assert.Equal(0D, CDec(Find(Of CalcEdit)(oUC, "CalcCFCostPrice").EditValue))
                                                     Assert.Equal(0D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                                 End Sub)
    End Sub

    ' ---- Helpers ----

    ''' <summary>Opens the screen in a tab as its ribbon handler does; message boxes the screen shows while it
    ''' loads (before the tab host is shown) are closed and recorded too.</summary>
    Private Shared Sub Tab(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        Dim loading As Boolean = True
        Dim closer As New Timer With {.Interval = 100}
        Dim early As New List(Of String)
        AddHandler closer.Tick, Sub()
                                    If Not loading Then Return
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If open.GetType().Name.Contains("MessageBox") Then
                                            Dim field As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            early.Add(If(field IsNot Nothing, CStr(field.GetValue(open)), open.Text))
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Dim failure As Exception = Nothing
        Try
            OpenTab(screen, title, Sub()
                                       loading = False
                                       Try
                                           Assert.Empty(early)
                                           stepOnScreen()
                                       Catch ex As Exception
                                           ' A failed step closes the tab host, then fails the test.
                                           failure = ex
                                           screen.FindForm().BeginInvoke(New Action(AddressOf screen.FindForm().Close))
                                       End Try
                                   End Sub)
        Finally
            closer.Stop()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message & " (messages: " & String.Join(" | ", Messages) & ")", failure)
    End Sub

    ''' <summary>Opens a look-up's list with its own button (which loads it) and picks the value.</summary>
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        Dim combo As LookUpEdit = Find(Of LookUpEdit)(root, name)
        Dim listButton As Controls.EditorButton = combo.Properties.Buttons.Cast(Of Controls.EditorButton)().First(Function(b) b.Kind = Controls.ButtonPredefines.Combo OrElse b.Kind = Controls.ButtonPredefines.Ellipsis)
        combo.PerformClick(listButton)
        combo.ClosePopup()
        combo.EditValue = value
        Assert.Equal(value, combo.EditValue)
    End Sub

    Private Shared Function Column(ByVal grid As GridControl, ByVal name As String) As List(Of String)
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(name))).ToList()
    End Function

    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        Return AppServer.Store.Table(table).Select()
    End Function
End Class
