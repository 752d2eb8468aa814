Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' Jobs that end in application server operations which change the store (lodgement, unit trust,
' transaction, fee, agent and batch upload operations), driven through the screens that call them.
Public Class ServerOperationsCTests

    ''' <summary>A key of its own per run.</summary>
    Private Shared Function Unique(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>Clicks a button the way its Click handler is reached (the window may keep it hidden).</summary>
    Private Shared Sub Click(ByVal root As Control, ByVal name As String)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Button)(root, name), {EventArgs.Empty})
    End Sub

    Private Shared Sub SelectRows(ByVal grid As GridControl, ByVal column As String, ByVal ParamArray values() As String)
        Dim view As GridView = CType(grid.MainView, GridView)
        view.ClearSelection()
        For i As Integer = 0 To view.RowCount - 1
            If values.Contains(Convert.ToString(view.GetRowCellValue(i, column))) Then view.SelectRow(i)
        Next
    End Sub

    ' AGENCY > Lodgement > agent lodgements: Delete removes the selected lodgements that are pending
    ' or submitted, and the list read again no longer has them; a matched one stays.
    ' (The window hides its Delete button when it opens and nothing shows it: the click is made directly.)
    <Fact>
    Public Sub AgentLodgementDeletedIsGoneFromTheList()
        SignIn()
        Dim agent As String = Unique("AG"), pending As String = Unique("POLP"), matched As String = Unique("POLM")
        For Each entry In {({pending, "P"}), ({matched, "M"})}
            AppServer.Store.Insert("Lod_Main", "AgentCode", agent, "AccPolicyNo", entry(0), "ProductCode", "UTF001", "ClientCode", "C001", "CovenantCode", "COV01",
                                   "qFundCode", "C001WO", "Status", entry(1), "KeyInBy", "admin", "KeyInDate", Date.Today, "EffectiveDate", Date.Today)
        Next
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        Dim uc As New ObreRo.UcRAGLodgement
        OpenTab(uc, "Lodgement", Sub()
                                     WhenShown(Of ObreRo.FormRAGLodgement_AgentLodge)(
                                         Sub(window)
                                             Dim grid = Find(Of GridControl)(window, "GridControl1")
                                             Press(window, "BtnSearch")
                                             before = ListedIn(grid, "AccPolicyNo")
                                             SelectRows(grid, "AccPolicyNo", pending, matched)
                                             Answers.Enqueue(DialogResult.Yes)
                                             Click(window, "BtnDelete")
                                             after = ListedIn(grid, "AccPolicyNo")
                                         End Sub)
                                     Press(uc, "btnListAgentLodge")
                                 End Sub)
        Assert.Contains(pending, before)
        Assert.Contains(Messages, Function(m) m.Contains("(1 record(s) deleted)"))
        Assert.DoesNotContain(pending, after)
        Assert.Contains(matched, after)
        Assert.Empty(AppServer.Store.Table("Lod_Main").Select().Where(Function(r) Convert.ToString(r("AccPolicyNo")) = pending))
    End Sub

    ' AGENCY > Lodgement: Perform Matching gives a pending upload the agent, covenant and fund of the
    ' agent lodgement of its policy and product, and lists it as matched; one with no lodgement stays pending.
    <Fact>
    Public Sub LodgementMatchingListsThePendingUploadMatchedToItsPolicysLodgement()
        SignIn()
        Dim agent As String = Unique("AG"), policy As String = Unique("OPCPOL"), lonely As String = policy & "X"
        Dim lodId As Integer = New Random().Next(700000, 799999)
        AppServer.Store.Insert("Lod_Main", "AgentCode", agent, "AccPolicyNo", policy, "ProductCode", "UTF001", "ClientCode", "C001", "CovenantCode", "COVM1",
                               "qFundCode", "C001WO", "Status", "P", "KeyInBy", "admin", "KeyInDate", Date.Today, "EffectiveDate", Date.Today)
        For Each entry In {({CStr(lodId), policy}), ({CStr(lodId + 1), lonely})}
            AppServer.Store.Insert("pvGetLodTranUploadPaidStatus", "LodID", entry(0), "AccPolicyNo", entry(1), "qStockCode", "UTF001", "CommissionAmount", 10, "ContributionAmount", 100,
                                   "ClientName", "Opc Client", "qAgentCode", "", "CovenantCode", "", "qFundCode", "", "Status", "P", "PaidStatus", "N", "KeyInBy", "admin", "KeyInDate", Date.Today)
        Next
        Dim listed As DataTable = Nothing
        Dim uc As New ObreRo.UcRAGLodgement
        OpenTab(uc, "Lodgement", Sub()
                                     Find(Of DateEdit)(uc, "dtpUploadDateFr").DateTime = Date.Today.AddDays(-1)
                                     Find(Of DateEdit)(uc, "dtpUploadDateTo").DateTime = Date.Today
                                     Find(Of TextEdit)(uc, "txtAccPolicyNo").Text = policy
                                     Press(uc, "BtnPerformMatch")
                                     listed = CType(Find(Of GridControl)(uc, "gridControl1").DataSource, DataTable)
                                 End Sub)
        Dim matchedRow As DataRow = listed.Select("AccPolicyNo = '" & policy & "'").Single()
        Assert.Equal("M", CStr(matchedRow("Status")))
        Assert.Equal(agent, CStr(matchedRow("qAgentCode")))
        Assert.Equal("COVM1", CStr(matchedRow("CovenantCode")))
        Assert.Equal("P", CStr(listed.Select("AccPolicyNo = '" & lonely & "'").Single()("Status")))
    End Sub

End Class
