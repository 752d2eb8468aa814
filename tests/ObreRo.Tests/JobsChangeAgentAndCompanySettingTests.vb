Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' The change of agent, and the jobs behind company settings that are off in the
' sample company (each turned on for its test only), driven through their screens.
Public Class JobsChangeAgentAndCompanySettingTests

    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    ' AGENCY > Rolling Process, Change Agent: every fund of the agent goes to the new agent from the
    ' business date; a fund of another agent stays with its own.
    <Fact>
    Public Sub ChangeAgentMovesEveryFundOfTheAgentToTheNewAgent()
        SignIn()
        Dim agent As String = UniqueCode("AG"), moved As String = UniqueCode("FD"), kept As String = UniqueCode("FD")
        AppServer.Store.Insert("_AgentFundHst", "qFundCode", moved, "qAgentCode", agent, "EffectiveDate", New Date(2026, 1, 5))
        AppServer.Store.Insert("_AgentFundHst", "qFundCode", kept, "qAgentCode", "AGT01", "EffectiveDate", New Date(2026, 1, 5))
        Dim uc As New ObreRo.UcRAGRollProcess
        OpenTab(uc, "Rolling Process", Sub()
                                           Find(Of ComboBoxEdit)(uc, "CmbTranType").SelectedIndex = 2
                                           Find(Of BaseEdit)(uc, "cmbAgentCode").EditValue = agent
                                           Find(Of BaseEdit)(uc, "cmbAgentTo").EditValue = "AGT91"
                                           Press(uc, "BtnProcess")
                                       End Sub)
        Dim latest = Function(fund As String) AppServer.Store.Table("_AgentFundHst").Select("qFundCode = '" & fund & "'", "EffectiveDate DESC")(0)
        Assert.Contains("Done!", Messages)
        Assert.Equal("AGT91", CStr(latest(moved)("qAgentCode")))
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(latest(moved)("EffectiveDate")))
        Assert.Equal("AGT01", CStr(latest(kept)("qAgentCode")))
    End Sub

    ' PORTFOLIO > Ad Hoc SOD EOD Process with the script that runs the day's transactions
    ' (pdcAAATrnProc): a pool trade not allocated yet (Pending: the sample pool fund FUND01's dealt
    ' orders of 1155, 5347 and 5819) stops the run for a question; answered No, nothing is run.
    <Fact>
    Public Sub TransactionProcessingAsksFirstWhileAPoolAllocationIsPending()
        SignIn()
        Dim type As String = UniqueCode("PT")
        AppServer.Store.Insert("BoAAASODEODProcessTypeSdf", "qProcessTypeID", type, "ProcessDesc", "Transaction processing", "SODEODFlag", "0")
        AppServer.Store.Insert("pBoAAASODEODAdHocSdf", "qProcessTypeID", type, "qScriptID", "pdcAAATrnProc", "ScriptDesc", "Transaction processing", "Sequence", "1")
        Dim uc As New ObreRo.UcRPSODEODScr("ADHOC") With {.Name = "UcRPSODEODScr"}
        Dim completed As String = Nothing
        OpenTab(uc, "Ad Hoc SOD EOD", Sub()
                                          Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbProcessTypeID").SetMyValue(type)
                                          Answers.Enqueue(DialogResult.No)
                                          Press(uc, "BtnRun")
                                          completed = Convert.ToString(CType(uc.GridSeq.DataSource, DataTable).Rows(0)("Col_Completed"))
                                      End Sub)
        Assert.Contains("There are pending pool fund allocation, are you sure you want to proceed SODEOD? ", Messages)
        Assert.DoesNotContain("ADHOC SODOED Completed", Messages)
        Assert.NotEqual("True", completed)
    End Sub

    ' EQUITY > Order with the daily threshold on at order level: the current purchase level is the
    ' trade day's orders, buys less sells, with the order keyed (10,000 x 9 - 1,000 x 5 + 2,000 x 13 =
    ' 111,000), shown against the lowest active tier not triggered yet (T1, 100,000).
    <Fact>
    Public Sub OrderShowsTheDaysPurchaseLevelAgainstTheCurrentThresholdTier()
        SignIn()
        Dim tradeDate As New Date(2031, 7, 14)
        Dim buy As String = UniqueCode("THB"), sell As String = UniqueCode("THS")
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", buy, "qOrderID", buy, "qFundCode", "FUND02", "qStockCode", "1155", "qTrnCode", "SP", "TradeDate", tradeDate, "OrderQty", 10000, "OrderPrice", 9, "ExchgRateSF", 1)
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", sell, "qOrderID", sell, "qFundCode", "FUND02", "qStockCode", "5347", "qTrnCode", "SS", "TradeDate", tradeDate, "OrderQty", 1000, "OrderPrice", 5, "ExchgRateSF", 1)
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "DailyThresHold", "S_Value", "True")
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "DailyThresholdAlertLevel", "S_Value", "ORDER")
        Dim level As String = Nothing, tier As String = Nothing
        Try
            Dim screen As New ObreRo.UcRSOrderMultiFund
            OpenTab(screen, "Order", Sub()
                                         Find(Of CheckedComboBoxEdit)(screen, "ChkCmbMng").EditValue = "'MANAGE01'"
                                         Find(Of ComboBoxEdit)(screen, "CmbBuySell").SelectedIndex = 0
                                         Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbExchange").SetMyValue("KLSE")
                                         PickFromList(screen, "CmbSec", "5347", Controls.ButtonPredefines.Combo)
                                         Find(Of LookUpEdit)(screen, "CmbSec").ShowPopup()
                                         Find(Of LookUpEdit)(screen, "CmbSec").ClosePopup()
                                         Find(Of TextEdit)(screen, "TxtPrice").Text = "13"
                                         Find(Of DateEdit)(screen, "DtTradeDate").DateTime = tradeDate
                                         Find(Of DateEdit)(screen, "DtSettleDate").DateTime = tradeDate.AddDays(2)
                                         Dim grid As GridControl = Find(Of GridControl)(screen, "GridStockMain")
                                         CType(grid.MainView, GridView).SetRowCellValue(ListedIn(grid, "qFundCode").IndexOf("FUND01"), "Broker1", 2000)
                                         level = Find(Of Control)(screen, "LblCPLAmt").Text
                                         tier = Find(Of Control)(screen, "LblNPTAmt").Text
                                     End Sub)
        Finally
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "DailyThresHold", "S_Value", "False")
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "DailyThresholdAlertLevel", "S_Value", "0")
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", buy)
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", sell)
        End Try
        Assert.Equal("RM " & FormatNumber(111000, 2, TriState.False, TriState.UseDefault, TriState.True), level)
        Assert.Equal("RM " & FormatNumber(100000, 2, TriState.False, TriState.UseDefault, TriState.True), tier)
    End Sub

    ' PORTFOLIO > Trade Matching with CTM in download mode (CTMMode 1): a broker whose trades of the
    ' business day were downloaded shows Downloaded; one with none does not.
    <Fact>
    Public Sub TradeMatchingShowsABrokerDownloadedInDownloadMode()
        SignIn()
        Dim trade As String = UniqueCode("CTMD")
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", trade, "qOrderID", trade, "OrderGrpID", "CTM", "qCPCode", "DDSBRK1", "qFundCode", "FUND01", "qStockCode", "1155", "qTrnCode", "SP",
                               "TradeDate", FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), "OrderQty", 1000, "OrderPrice", 10.5, "ExchgRateSF", 1)
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "CTMMode", "S_Value", "1")
        Dim brokers As DataTable = Nothing
        Try
            Dim uc As New ObreRo.UCRPTradeMatchingList
            OpenTab(uc, "Trade Matching", Sub()
                                              Press(uc, "BtnRefresh")
                                              brokers = CType(Find(Of GridControl)(uc, "GridBroker").DataSource, DataTable)
                                          End Sub)
        Finally
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "CTMMode", "S_Value", "0")
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", trade)
        End Try
        Dim stateOf = Function(cp As String) CStr(brokers.Select("qCPCode = '" & cp & "'")(0)("Status"))
        Assert.Equal("Downloaded", stateOf("DDSBRK1"))
        Assert.NotEqual("Downloaded", stateOf("DDSBRK2"))
    End Sub

    ' The home tab, for the company whose transactions come from Xenos (NM): the exceptions button
    ' counts the import exceptions (the Xenos import's audit rows: one logged here), as the import exception list lists them, and the imported
    ' transactions in error, as Xenos Exception lists them (3 in the sample data).
    <Fact>
    Public Sub HomeTabCountsTheXenosTransactionsInError()
        SignIn()
        Dim company As String = ObreRo.MdlGlobalVariable.g_CurrentCompanyID
        Dim home As New ObreRo.UcRPMain
        Dim shown As String, importExceptions As Integer
        ObreRo.MdlGlobalVariable.g_CurrentCompanyID = "NM"
        AppServer.Store.Insert("aaAAAAuditLog", "Module", "XENOS", "ActionType", "EXCEPTION", "TableName", "J52C", "ActionDate", Date.Now)
        Try
            Dim handle As IntPtr = home.Handle
            home.SetValue()
            shown = Find(Of Control)(home, "BtnXenosException").Text
            importExceptions = AppServer.Store.Table("aaAAAAuditLog").Select("Module = 'XENOS'").Length
        Finally
            AppServer.Store.Delete("aaAAAAuditLog", "Module", "XENOS", "TableName", "J52C")
            ObreRo.MdlGlobalVariable.g_CurrentCompanyID = company
            home.Dispose()
        End Try
        Assert.Equal(1, importExceptions)
        Assert.Equal(importExceptions & " - Import Exception(s) | " & AppServer.Store.Table("FoAAATransactionTrn").Rows.Count & " - Data Exception(s)", shown)
    End Sub

    ' EQUITY > Order Fund View: the stored orders of the group's funds are listed beside its holdings as
    ' pending rows, at their allocated units and price (FUND03's ORD00000003: 30,000 of 1155 at 9.80,
    ' market value 294,000).
    <Fact>
    Public Sub FundViewListsTheGroupsOrdersAsPendingRows()
        SignIn()
        Dim screen As New ObreRo.UcRPFundView
        screen.Set_ProductType("EQT")
        Dim pending As DataRow() = Nothing
        OpenTab(screen, "Equity-Fund View", Sub()
                                                Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbFundGrpCode").SetMyValue("GRP02")
                                                pending = CType(Find(Of GridControl)(screen, "GridStock").DataSource, DataTable).Select("TTrade = 1 AND qStockCode = '1155'")
                                            End Sub)
        Dim order As DataRow = Assert.Single(pending)
        Assert.Equal(30000D, CDec(order("UnitFaceValue")))
        Assert.Equal(9.8D, CDec(order("Price")))
        Assert.Equal(294000D, CDec(order("MarketValueFC")))
    End Sub

End Class
