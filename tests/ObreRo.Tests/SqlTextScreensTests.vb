Imports System.Reflection
Imports DevExpress.XtraEditors.Repository
Imports ObreRo

' Screens whose lists, look-ups and records are built from SQL text the server runs (RunQuery,
' GetDynamicData, RunAction, the paging procedure): each created as the program creates it, and what
' it lists checked against the server's store, or what it changed found in the store.
Public Class SqlTextScreensTests

    ' PORTFOLIO > Setting > Enquiry, by data source: the funds (the sample data source) meeting the
    ' condition typed in the filter editor are listed, a page of the paging procedure. Saved as a
    ' template under an ID that a template has (FUNDS01) it is refused; under a new ID it is stored.
    <Fact>
    Public Sub EnquiryListsTheRowsOfTheTableMeetingTheConditionTyped()
        SignIn()
        Dim oUC As New UcRPEnquiry
        Dim listed As List(Of String) = Nothing
        Dim template As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
        Dim refused As String() = Nothing
        OpenTab(oUC, "Enquiry Screen",
                Sub()
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(oUC, "CmbSelectType").SelectedIndex = 1
                    Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "CmbItem").SetMyValue("FUNDS")
                    WhenShown(Of Form)(Sub(query)
                                           WhenShown(Of Form)(Sub(editor)
                                                                  Find(Of TextBox)(editor, "txtFilter").Text = "[qFundCode] = 'FUND02'"
                                                                  Press(editor, "btnOK")
                                                              End Sub, Function(f) f.Name = "FilterEditor")
                                           Click(Find(Of Control)(query, "picEditFilter"))
                                           Click(Find(Of Control)(query, "picEditFilterOK"))
                                       End Sub, Function(f) f.Controls.ContainsKey("grpQueryText"))
                    Dim grid As DevExpress.XtraGrid.GridControl = Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gridResult")
                    Dim columnsOnly As Object = grid.DataSource
                    Press(oUC, "btnEnquiry")
                    ' the rows come from a background worker
                    Dim until As Date = Date.Now.AddSeconds(60)
                    While grid.DataSource Is columnsOnly AndAlso Date.Now < until
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While
                    listed = ListedIn(grid, "qFundCode")
                    oUC.txtDescription.Text = "Fund 02"
                    oUC.txtTemplateID.Text = "FUNDS01"
                    Answers.Enqueue(DialogResult.Yes)
                    Press(oUC, "btnSave")
                    refused = Messages.ToArray()
                    oUC.txtTemplateID.Text = template
                    Answers.Enqueue(DialogResult.Yes)
                    Press(oUC, "btnSave")
                End Sub)
        Assert.Equal({"FUND02"}, listed.ToArray())
        Assert.Contains(MainMdl.MYLanguage.Str_RecordExist, refused)
        Assert.Single(AppServer.Store.Table("aaAAASqlEnqSdf").Select("qEnqScriptID = '" & template & "'"))
    End Sub

    ' PORTFOLIO > Setting > Enquiry, by data source: a condition on a fund name holding "And" lists that
    ' fund; the condition is split only at the And joining two conditions.
    <Fact>
    Public Sub EnquiryListsTheFundOfAConditionWhoseNameHoldsAnd()
        SignIn()
        Dim code As String = "SQA" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        AppServer.Store.Insert("aaAAAFundSdf", "qFundCode", code, "FundName", "Andalas Growth Fund")
        Dim oUC As New UcRPEnquiry
        Dim listed As List(Of String) = Nothing
        Try
            OpenTab(oUC, "Enquiry Screen",
                    Sub()
                        Find(Of DevExpress.XtraEditors.ComboBoxEdit)(oUC, "CmbSelectType").SelectedIndex = 1
                        Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "CmbItem").SetMyValue("FUNDS")
                        WhenShown(Of Form)(Sub(query)
                                               WhenShown(Of Form)(Sub(editor)
                                                                      Find(Of TextBox)(editor, "txtFilter").Text = "[FundName] = 'Andalas Growth Fund'"
                                                                      Press(editor, "btnOK")
                                                                  End Sub, Function(f) f.Name = "FilterEditor")
                                               Click(Find(Of Control)(query, "picEditFilter"))
                                               Click(Find(Of Control)(query, "picEditFilterOK"))
                                           End Sub, Function(f) f.Controls.ContainsKey("grpQueryText"))
                        Dim grid As DevExpress.XtraGrid.GridControl = Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gridResult")
                        Dim columnsOnly As Object = grid.DataSource
                        Press(oUC, "btnEnquiry")
                        Dim until As Date = Date.Now.AddSeconds(60)
                        While grid.DataSource Is columnsOnly AndAlso Date.Now < until
                            Application.DoEvents()
                            Threading.Thread.Sleep(20)
                        End While
                        listed = ListedIn(grid, "qFundCode")
                    End Sub)
        Finally
            Dim funds As DataTable = AppServer.Store.Table("aaAAAFundSdf")
            funds.Rows.Remove(funds.Select("qFundCode = '" & code & "'")(0))
        End Try
        Assert.Equal({code}, listed.ToArray())
    End Sub

    ' PORTFOLIO > Setting > General SDF Wizard > Country: a country added through the record form (New)
    ' is listed and stored, its name changed through the form (the row double-clicked) is listed
    ' changed, and the country deleted on the grid is gone from it and from the store.
    <Fact>
    Public Sub StaticDataWizardAddsChangesAndDeletesARecord()
        SignIn()
        Dim code As String = "SQ" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant().Replace("0", "Q").Replace("1", "X")
        Dim oUC As New UC_SDF
        Dim added, changed, deleted As List(Of String)
        OpenTab(oUC, "General SDF Wizard",
                Sub()
                    Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
                    Dim country As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Country")
                    GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(country, MouseButtons.Left, 2, 0, 0)})
                    Dim wizard As SDFGrid = AllControls(oUC).OfType(Of SDFGrid).Single()
                    WhenShown(Of FormRecord)(Sub(record)
                                                 Find(Of Control)(record, "Ctrl_qCountryID").Text = code
                                                 Find(Of Control)(record, "Ctrl_CountryName").Text = "ATLANTIS"
                                                 Press(record, "BtnOK")
                                             End Sub)
                    wizard.BtnNew.PerformClick()
                    added = ListedIn(wizard.GridMain, "CountryName")
                    Dim row As Integer = ListedIn(wizard.GridMain, "qCountryID").IndexOf(code)
                    Assert.True(row >= 0, "not added: " & String.Join(" | ", Messages))
                    wizard.BandedGridView1.FocusedRowHandle = row
                    WhenShown(Of FormRecord)(Sub(record)
                                                 Find(Of Control)(record, "Ctrl_CountryName").Text = "NEW ATLANTIS"
                                                 Press(record, "BtnOK")
                                             End Sub)
                    DoubleClickGrid(wizard.GridMain)
                    changed = ListedIn(wizard.GridMain, "CountryName")
                    row = ListedIn(wizard.GridMain, "qCountryID").IndexOf(code)
                    Assert.True(row >= 0, "not listed after the change: " & String.Join(" | ", Messages))
                    wizard.BandedGridView1.FocusedRowHandle = row
                    Answers.Enqueue(DialogResult.Yes)
                    wizard.BtnDelete.PerformClick()
                    deleted = ListedIn(wizard.GridMain, "qCountryID")
                End Sub)
        Assert.True(added.Contains("ATLANTIS"), String.Join(" | ", Messages))
        Assert.Contains("NEW ATLANTIS", changed)
        Assert.DoesNotContain("ATLANTIS", changed)
        Assert.DoesNotContain(code, deleted)
        Assert.Contains("MY", deleted)
        Assert.DoesNotContain(AppServer.Store.Table("aaAAACountrySdf").Rows.Cast(Of DataRow), Function(r) Convert.ToString(r("qCountryID")) = code)
    End Sub

    ' CASH > Omnibus Placement, Load: the group grid's cash type, counterparty, bank account and issuer
    ' look-ups list the stored rows of their tables.
    <Fact>
    Public Sub OmnibusPlacementLookUpsListTheStoredRows()
        SignIn()
        Dim UC As New UCRCOmnibusPlacement
        Dim lookUps As RepositoryItemLookUpEdit() = Nothing
        OpenTab(UC, "Omnibus Placement", Sub()
                                             Press(UC, "btnLoadAll")
                                             lookUps = UC.gcGroup.RepositoryItems.OfType(Of RepositoryItemLookUpEdit).ToArray()
                                         End Sub)
        Dim listed = Function(valueMember As String) lookUps.Where(Function(l) l.ValueMember = valueMember).SelectMany(Function(l) CType(l.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r(valueMember)))).OrderBy(Function(v) v).ToArray()
        Dim stored = Function(table As String, column As String) AppServer.Store.Table(table).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(column))).OrderBy(Function(v) v).ToArray()
        Assert.NotEmpty(listed("qCshType"))
        Assert.Equal(stored("aaCshTypeSdf", "qCshType"), listed("qCshType"))
        Assert.Equal(stored("aaCshCounterPartyPdf", "qCPCode"), listed("qCPCode"))
        Assert.Equal(stored("aaAAABankAccountSdf", "qBankAccNo"), listed("qBankAccNo"))
        Assert.Equal(stored("aaCshCounterPartyPdf", "qIssuerCode"), listed("qIssuerCode"))
    End Sub

    ' EQUITY > Dealing Instruction: the manager and broker lists hold each manager and broker of the
    ' equity positions once, with the name its table gives it.
    <Fact>
    Public Sub DealingInstructionListsTheManagersAndBrokersOfThePositionsOnce()
        SignIn()
        Dim manager As String = "SQM" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim broker As String = "SQB" & Guid.NewGuid().ToString("N").Substring(0, 6)
        AppServer.Store.Insert("aaAAAMngSdf", "qManagerCode", manager, "ManagerName", "Lists Manager")
        AppServer.Store.Insert("aaAAACounterPartySdf", "qCPCode", broker, "CPName", "Lists Broker")
        For Each fund As String In {"FUND01", "FUND02"}
            AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", manager & fund, "qManagerCode", manager, "qCPCode", broker, "qFundCode", fund, "qStockCode", "5225")
        Next
        Dim form As New FormRadarStockDealingInstruction
        Dim managers As DataTable = Nothing, brokers As DataTable = Nothing
        Dim managerCodes, brokerCodes As List(Of String)
        Try
            OpenDialog(form, Sub()
                                 PickFromList(form, "CmbManagerCode", manager)
                                 managers = CType(form.CmbManagerCode.Properties.DataSource, DataTable)
                                 PickFromList(form, "CmbCounterParty", broker)
                                 brokers = CType(form.CmbCounterParty.Properties.DataSource, DataTable)
                             End Sub)
            Dim positions As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Rows.Cast(Of DataRow).ToArray()
            managerCodes = positions.Select(Function(r) Convert.ToString(r("qManagerCode"))).Distinct().OrderBy(Function(c) c).ToList()
            brokerCodes = positions.Select(Function(r) Convert.ToString(r("qCPCode"))).Distinct().OrderBy(Function(c) c).ToList()
        Finally
            ' the positions of this test would be orders of stock 5225 to the equity order screens
            For Each row As DataRow In AppServer.Store.Table("FoEqtPositionTrn").Select("qManagerCode = '" & manager & "'")
                row.Table.Rows.Remove(row)
            Next
            ' the manager and broker of this test, without a path or details, would be listed by other screens
            For Each row As DataRow In AppServer.Store.Table("aaAAAMngSdf").Select("qManagerCode = '" & manager & "'").Concat(AppServer.Store.Table("aaAAACounterPartySdf").Select("qCPCode = '" & broker & "'"))
                row.Table.Rows.Remove(row)
            Next
        End Try
        Assert.Equal(managerCodes, managers.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qManagerCode"))).OrderBy(Function(c) c))
        Assert.Equal(brokerCodes, brokers.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qCPCode"))).OrderBy(Function(c) c))
        Assert.Equal("Lists Manager", managers.Select("qManagerCode = '" & manager & "'").Single()("ManagerName"))
        Assert.Equal("Lists Broker", brokers.Select("qCPCode = '" & broker & "'").Single()("CPName"))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Unit Input, Delete: a fund's unit input of a day whose
    ' pricing is closed is kept, and the user told so.
    <Fact>
    Public Sub UnitInputOfADayClosedForPricingIsNotDeleted()
        SignIn()
        Dim day As Date = New Date(2032, 1, 5).AddDays(New Random().Next(0, 300))
        AppServer.Store.Insert("BoAAAUPricingInputTrn", "qFundCode", "FUND01", "qValDate", day, "SettleDate", day.AddDays(3))
        AppServer.Store.Insert("BoAAAUPricingTrn", "qFundCode", "FUND01", "qValDate", day, "CloseFlag", "T", "UnitCreationMethod", "M")
        Dim inputsOfTheDay = Function() AppServer.Store.Table("BoAAAUPricingInputTrn").Rows.Cast(Of DataRow).Where(Function(r) AppServer.Store.Same(r("qValDate"), day)).Count()
        Dim uc As New UcRUPProcUnitPricing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.DateEditPricingDate.DateTime = day
                                                WhenShown(Of FormUnitPricingUnitInput)(Sub(input)
                                                                                           input.BandedGridViewUPInput.FocusedRowHandle = ListedIn(input.GridUPInput, "qFundCode").IndexOf("FUND01")
                                                                                           Answers.Enqueue(DialogResult.Yes)
                                                                                           input.ToolStripButtonDelete.PerformClick()
                                                                                       End Sub)
                                                uc.btnInput.PerformClick()
                                            End Sub)
        Assert.Contains(Messages, Function(m) m.StartsWith("Fund FUND01 for Date " & day.ToString("dd-MM-yyyy")) AndAlso m.EndsWith("already Closed. Unable to Delete!"))
        Assert.Equal(1, inputsOfTheDay())
    End Sub

    ''' <summary>Clicks the control (a picture used as a button) as the user does.</summary>
    Private Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

End Class
