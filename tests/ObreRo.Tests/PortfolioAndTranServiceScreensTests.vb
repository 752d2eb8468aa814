Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' A screen of each of the portfolio, equity, transaction, capital, compliance, limit and matching
' services, opened as its ribbon handler opens it: it lists the store's rows and saves a row that
' its listing then shows.
Public Class PortfolioAndTranServiceScreensTests

    Private Shared Sub PressTool(ByVal root As Control, ByVal stripName As String, ByVal buttonName As String)
        Find(Of ToolStrip)(root, stripName).Items(buttonName).PerformClick()
    End Sub

    Private Shared Function Listed(ByVal table As DataTable, ByVal column As String) As List(Of String)
        Return table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) CStr(If(IsDBNull(r(column)), "", r(column)))).ToList()
    End Function

    ' COMPLIANCE > AML > Client Status (SDFComplianceService): the client statuses are listed; a new
    ' status needs its fund, and once saved the list shows it.
    <Fact>
    Public Sub ClientStatusAddsAStatusForAFundThatTheListShows()
        SignIn()
        Dim UC As New ObreRo.UcRAClientStatusList
        Dim reason As String = "Reason " & DateTime.Now.Ticks.ToString().Substring(10)
        Dim before As List(Of String) = Nothing, after As DataTable = Nothing
        Dim formMessages As String() = Nothing
        OpenTab(UC, "Client Status",
                Sub()
                    Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(UC, "GridUC1")
                    before = Listed(CType(grid._Grid.DataSource, DataTable), "qFundCode")
                    WhenShown(Of ObreRo.FormRAClientStatus)(
                        Sub(f)
                            Find(Of ComboBoxEdit)(f, "CMBStatus").EditValue = "Watchlist"
                            Find(Of ComboBoxEdit)(f, "CMBSource").EditValue = "Manual"
                            Find(Of MemoEdit)(f, "txtReason").Text = reason
                            ' The fund is required.
                            Press(f, "btnSave")
                            Assert.True(f.Visible)
                            Find(Of FendarenControls.FendarenLookUpEdit)(f, "CMBFundCode").SetMyValue("FUND02")
                            Press(f, "btnSave")
                            formMessages = Messages.ToArray()
                        End Sub)
                    PressTool(grid, "ToolStripMain", "BtnNew1")
                    after = CType(grid._Grid.DataSource, DataTable)
                End Sub)
        Assert.Contains("FUND03", before)
        Assert.DoesNotContain("FUND02", before)
        Assert.Equal({"Fund Code is required.", FendarenMultilingual.Class_EN_US.Str_NewClientStatusAdded}, formMessages)
        Dim saved As DataRow() = after.Select("qFundCode = 'FUND02'")
        Assert.Single(saved)
        Assert.Equal("Watchlist", CStr(saved(0)("StatusType")))
        Assert.Equal(reason, CStr(saved(0)("Reason")))
        Assert.Equal(before.Count + 1, after.Rows.Count)
    End Sub

    ' COMPLIANCE > Compliance Approval > Dealer Additional Limit Approval (LimitEngineService): the
    ' requests of the business date are listed; one with no remarks is kept when the user declines to
    ' save without them; an approved one gives the dealer the additional limit and leaves the list.
    ' The sample request of 2 January 2026 is listed for that date, can only be rejected there, and
    ' rejected leaves the list, the mail for its dealer addressed to the dealer.
    <Fact>
    Public Sub DealerAdditionalLimitApprovalGivesTheDealerTheLimitAndDropsTheRequest()
        SignIn()
        Dim stamp As String = DateTime.Now.Ticks.ToString().Substring(10)
        Dim dealer As String = "DL" & stamp
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        AppServer.Store.Insert("_FoAAABreachAprTrn", "qBreachID", "DA" & stamp, "TradeDate", bizDate, "qFundCode", dealer, "qStockCode", "EQT", "qProductType", "EQT", "BreachType", "DAL", "FaceValue", 150000, "ApprovalFlag", "P", "Remarks", "Block trade", "KeyInDate", bizDate)
        AppServer.Store.Insert("_FoAAABreachAprTrn", "qBreachID", "DB" & stamp, "TradeDate", bizDate, "qFundCode", dealer, "qStockCode", "BND", "qProductType", "BND", "BreachType", "DAL", "FaceValue", 80000, "ApprovalFlag", "P", "Remarks", "", "KeyInDate", bizDate)
        AppServer.Store.Insert("_Limit_TransactionLimitSdf", "qUserID", dealer, "ComplianceAssetClass", "EQT", "Type", "VALUE", "TransactionLimit", 100000, "AdditionalLimit", 0, "ActiveFlag", "true")
        Dim UC As New ObreRo.UcRADALApproval
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        Dim flagWithoutRemarks As String = Nothing
        Dim sampleListed As List(Of String) = Nothing, sampleAfter As List(Of String) = Nothing, approveOnSampleDate As Boolean = True, approvedMessages As String() = Nothing
        OpenTab(UC, "Dealer Additional Limit Approval",
                Sub()
                    Dim view As GridView = ViewOf(UC, "GridControl")
                    before = ShownIn(view, "qBreachID")
                    view.FocusedRowHandle = before.IndexOf("DB" & stamp)
                    Answers.Enqueue(DialogResult.No)
                    Press(UC, "btnApprove")
                    flagWithoutRemarks = CStr(AppServer.Store.Table("_FoAAABreachAprTrn").Select("qBreachID = 'DB" & stamp & "'")(0)("ApprovalFlag"))
                    view.FocusedRowHandle = ShownIn(view, "qBreachID").IndexOf("DA" & stamp)
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnApprove")
                    after = ShownIn(view, "qBreachID")

                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtTradeDate").DateTime = New Date(2026, 1, 2)
                    Press(UC, "btnList")
                    sampleListed = ShownIn(view, "qBreachID")
                    approveOnSampleDate = Find(Of Button)(UC, "btnApprove").Enabled
                    view.FocusedRowHandle = sampleListed.IndexOf("BR00000002")
                    approvedMessages = Messages.ToArray()
                    Messages.Clear()
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnReject")
                    sampleAfter = ShownIn(view, "qBreachID")
                End Sub)
        Dim sample As DataRow = AppServer.Store.Table("_FoAAABreachAprTrn").Select("qBreachID = 'BR00000002'")(0)
        Dim sampleFlag As String = CStr(sample("ApprovalFlag"))
        sample("ApprovalFlag") = "P"
        sample.AcceptChanges()
        Assert.Equal({"BR00000002"}, sampleListed.ToArray())
        Assert.False(approveOnSampleDate)
        Assert.Equal("C", sampleFlag)
        Assert.Empty(sampleAfter)
        Assert.Equal(FendarenMultilingual.Class_EN_US.Str_DealerAdditionalLimitRejected, Messages(1))
        ' the mail goes to the dealer's address (the sample company has no mail host set, which the program reports)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("e-mail address"))
        Assert.Contains("DA" & stamp, before)
        Assert.Contains("DB" & stamp, before)
        Assert.Equal("P", flagWithoutRemarks)
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_DealerAdditionalLimitApproved, approvedMessages)
        Dim approved As DataRow = AppServer.Store.Table("_FoAAABreachAprTrn").Select("qBreachID = 'DA" & stamp & "'")(0)
        Assert.Equal("A", CStr(approved("ApprovalFlag")))
        Assert.Equal("admin", CStr(approved("ApprovedBy")))
        Assert.Equal(150000D, CDec(AppServer.Store.Table("_Limit_TransactionLimitSdf").Select("qUserID = '" & dealer & "'")(0)("AdditionalLimit")))
        Assert.DoesNotContain("DA" & stamp, after)
        Assert.Contains("DB" & stamp, after)
    End Sub

    ' PORTFOLIO > Transaction > Front Office Fee Adjustment (RadarStockService): with no stock chosen
    ' there is nothing to save; a stock lists its trades not yet uploaded; a brokerage fee typed in
    ' and its VAT at the broker's country's rate of the trade date (250 at 8% is 20) add to the cost
    ' of a buy (its proceeds stored negative: -60,000 becomes -60,270), are saved with the trade (a matched trade marked for re-sending) and are listed again.
    <Fact>
    Public Sub FeeAdjustmentSavesABrokerageFeeThatTheTradeListShows()
        SignIn()
        Dim UC As New ObreRo.UcRPFOFeeAdjustment
        Dim listed As List(Of String) = Nothing, netProceed As Decimal = 0
        Dim relisted As DataTable = Nothing
        Dim emptyMessages As String() = Nothing
        OpenTab(UC, "Front Office Fee Adjustment",
                Sub()
                    Press(UC, "BtnSave")
                    emptyMessages = Messages.ToArray()
                    Dim stock As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbStock")
                    stock.SetMyValue("5347")
                    Dim view As GridView = ViewOf(UC, "GridTran")
                    listed = ShownIn(view, "qStkTrnID")
                    Dim row As Integer = listed.IndexOf("STK11F0001")
                    view.SetRowCellValue(row, "BrokerageFee", 250D)
                    netProceed = CDec(view.GetRowCellValue(row, "NetProceed"))
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "BtnSave")
                    stock.SetMyValue("5347")
                    relisted = CType(Find(Of GridControl)(UC, "GridTran").DataSource, DataTable)
                End Sub)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_NotDateSaved}, emptyMessages)
        Assert.Equal({"STK11F0001", "STK11F0002"}, listed.OrderBy(Function(t) t).ToArray())
        Assert.Equal(-60270D, netProceed)
        Assert.Contains("Adjustment Saved Successfully.", Messages)
        Dim saved As DataRow = AppServer.Store.Table("FoEqtPositionTrn").Select("qStkTrnID = 'STK11F0001'")(0)
        Assert.Equal(250D, CDec(saved("BrokerageFee")))
        Assert.Equal(20D, CDec(saved("VAT")))
        Assert.Equal("PA", CStr(saved("OmgeoFlag")))
        Assert.Equal("RA", CStr(AppServer.Store.Table("FoEqtPositionTrn").Select("qStkTrnID = 'STK11F0002'")(0)("OmgeoFlag")))
        Assert.Equal(-60270D, CDec(relisted.Select("qStkTrnID = 'STK11F0001'")(0)("NetProceed")))
        Assert.Equal(250D, CDec(relisted.Select("qStkTrnID = 'STK11F0001'")(0)("BrokerageFee")))
    End Sub

    ' PORTFOLIO > Transaction > Withdrawal Process (CapitalService): a request needs its fund; the
    ' requests put to the grid are uploaded, one of a fund already in process cancelled with a
    ' warning; the uploaded one then waits for approval and the approval list shows it; a batch processed
    ' takes the stored rate of its settlement currency in its payment currency.
    <Fact>
    Public Sub WithdrawalRequestIsUploadedAndListedForApproval()
        SignIn()
        Dim UC As New ObreRo.UCRPIPAMWithdrawalProcess
        Dim remark As String = "Withdrawal " & DateTime.Now.Ticks.ToString().Substring(10)
        Dim entered As DataTable = Nothing, waiting As DataTable = Nothing
        Dim saveText As String = Nothing, rates As Decimal() = Nothing
        OpenTab(UC, "Withdrawal Process",
                Sub()
                    Press(UC, "btnToGrid")
                    Dim fund As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode")
                    For Each code As String In {"FUND01", "FUND04"}
                        fund.SetMyValue(code)
                        Find(Of RadioGroup)(UC, "rgType").SelectedIndex = 0
                        Find(Of TextEdit)(UC, "txtRemark").Text = remark
                        Press(UC, "btnToGrid")
                    Next
                    Answers.Enqueue(DialogResult.OK)
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnSave")
                    entered = CType(Find(Of GridControl)(UC, "gcCapital").DataSource, DataTable).Copy()
                    Press(UC, "btnNotifApproval")
                    saveText = Find(Of SimpleButton)(UC, "btnSave").Text
                    waiting = CType(Find(Of GridControl)(UC, "gcCapital").DataSource, DataTable)

                    ' Processing batch WDB0001 paid in MYR for USD takes the last stored USD/MYR rate.
                    WhenShown(Of ObreRo.FormCYDATRAWithdrawalProcess)(Sub(f)
                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbPayCurr").SetMyValue("MYR")
                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbSettCurr").SetMyValue("USD")
                                                                         rates = {"ceCounterRate", "ceBankRate", "ceClientRate"}.Select(Function(n) CDec(Find(Of CalcEdit)(f, n).EditValue)).ToArray()
                                                                         f.Close()
                                                                     End Sub)
                    Find(Of DevExpress.XtraTab.XtraTabControl)(UC, "XtraTabControl1").SelectedTabPage = Find(Of DevExpress.XtraTab.XtraTabPage)(UC, "XtraTabPage2")
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbEnquiryBatch").SetMyValue("WDB0001")
                    Press(UC, "btnFRXMYR")
                End Sub)
        ' the last stored (1.25 in the sample data, unless a later one was added)
        Dim lastRate As Decimal = CDec(AppServer.Store.Table("aaAAACurrencyRateSdf").Select("qCommodityCurrID = 'USD' AND qPriceCurrID = 'MYR'", "CurrencyDate DESC")(0)("BuyRate"))
        Assert.Equal({lastRate, lastRate, lastRate}, rates)
        Assert.Equal(FendarenMultilingual.Class_EN_US.Str_ValidateFail, Messages(0))
        Assert.Contains("System cancelled 1 requests." & vbCrLf & "User may continue to upload the others.", Messages)
        Assert.Contains("1 " & FendarenMultilingual.Class_EN_US.Str_RecordSaved, Messages)
        Assert.Equal("Cancelled (Existing processing request)", CStr(entered.Select("qFundCode = 'FUND01' AND Remark = '" & remark & "'")(0)("Status")))
        Dim stored As DataRow() = AppServer.Store.Table("TmpCYDATRAWithdrawalProcess").Select("Remarks = '" & remark & "'")
        Assert.Single(stored)
        Assert.Equal("FUND04", CStr(stored(0)("qFundCode")))
        Assert.Equal("W", CStr(stored(0)("Status")))
        Assert.Equal(FendarenMultilingual.Class_EN_US.Btn_Approve, saveText)
        Dim listed As DataRow() = waiting.Select("Remark = '" & remark & "'")
        Assert.Single(listed)
        Assert.Equal("FUND04", CStr(listed(0)("qFundCode")))
        Assert.Equal("Waiting Approval", CStr(listed(0)("Status")))
        Assert.Equal("FULL", CStr(listed(0)("Type")))
    End Sub

    ' PORTFOLIO > Daily Cycle > Portfolio Holding Match > Settlement Leg (MatchingEngineService): with no
    ' custodian nothing is saved; a custodian lists every transaction code with its settlement leg;
    ' a changed leg is saved with the others and listed again.
    <Fact>
    Public Sub SettlementLegOfACustodianIsSavedAndListedAgain()
        SignIn()
        Dim UC As New ObreRo.UcRPPortHoldingMatch
        Dim first As DataTable = Nothing, again As DataTable = Nothing, brokers As DataTable = Nothing
        Dim blockedMessages As Integer = -1
        OpenTab(UC, "Portfolio Holding Match",
                Sub()
                    WhenShown(Of ObreRo.FormPHMSettLegSetting)(
                        Sub(f)
                            Press(f, "BtnSave")
                            blockedMessages = Messages.Count
                            Dim custodian As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCPCode")
                            custodian.SetMyValue("TRU01")
                            first = CType(Find(Of GridControl)(f, "GridSettLeg").DataSource, DataTable).Copy()
                            Dim view As GridView = ViewOf(f, "GridSettLeg")
                            view.SetRowCellValue(ShownIn(view, "qTrnCode").IndexOf("TRN01"), "SettLeg", "1")
                            Press(f, "BtnSave")
                            custodian.SetMyValue("TRU01")
                            again = CType(Find(Of GridControl)(f, "GridSettLeg").DataSource, DataTable)
                        End Sub)
                    Press(UC, "BtnSettLeq")
                    ' Refresh lists the custodians matched by file (the screen adds their FileName column itself).
                    Press(UC, "BtnRefresh")
                    brokers = CType(Find(Of GridControl)(UC, "GridBroker").DataSource, DataTable)
                End Sub)
        Assert.Contains("PHMCUS2", brokers.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qCPCode"))))
        Assert.Equal(0, blockedMessages)
        Assert.Equal("2", CStr(first.Select("qTrnCode = 'SP'")(0)("SettLeg")))
        Assert.Equal("0", CStr(first.Select("qTrnCode = 'TRN01'")(0)("SettLeg")))
        Assert.Equal("Placement", CStr(first.Select("qTrnCode = 'TRN01'")(0)("TrnDesc")))
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_Done & "!", Messages)
        Assert.Equal("1", CStr(again.Select("qTrnCode = 'TRN01'")(0)("SettLeg")))
        Assert.Equal("2", CStr(again.Select("qTrnCode = 'SP'")(0)("SettLeg")))
        Assert.Equal(first.Rows.Count, again.Rows.Count)
        Assert.Equal(first.Rows.Count, AppServer.Store.Table("BoAAAPHMSettleLegSdf").Select("qCPCode = 'TRU01'").Length)
    End Sub

    ' PORTFOLIO > Daily Cycle > Portfolio Holding Match: a status box ticked before any import still
    ' unticks when another status box is ticked.
    <Fact>
    Public Sub HoldingMatchStatusBoxesStayExclusiveBeforeAnImport()
        SignIn()
        Dim UC As New ObreRo.UcRPPortHoldingMatch
        Dim matchTicked As Boolean = True
        OpenTab(UC, "Portfolio Holding Match",
                Sub()
                    Find(Of CheckEdit)(UC, "ChkFilterMatch").Checked = True
                    Find(Of CheckEdit)(UC, "ChkFilterNotMatch").Checked = True
                    matchTicked = Find(Of CheckEdit)(UC, "ChkFilterMatch").Checked
                End Sub)
        Assert.False(matchTicked)
    End Sub

    ' PORTFOLIO > Daily Cycle > Portfolio Holding Match > Custodian and Excel Column: the custodians
    ' (those with a BIC code) are listed with matching on or off, and a switch saved is listed again;
    ' an Excel column mapping is not saved with a column left blank, a new one is saved and listed,
    ' and an existing one opened from the list shows its columns and saves a change.
    <Fact>
    Public Sub HoldingMatchCustodianAndExcelColumnMappingAreSavedAndListedAgain()
        SignIn()
        ' the two custodians' matching as the sample data has it, before the test and after it
        Dim sampleMatching As Action = Sub()
                                           For Each custodian As DataRow In AppServer.Store.Table("aaAAACounterPartySdf").Select("qCPCode IN ('PHMCUS1', 'PHMCUS2')")
                                               custodian("CommunicationMethod") = If(CStr(custodian("qCPCode")) = "PHMCUS1", "Manual", "PHM")
                                           Next
                                       End Sub
        sampleMatching()
        Try
            Dim UC As New ObreRo.UcRPPortHoldingMatch
            Dim first As DataTable = Nothing, again As DataTable = Nothing
            Dim blankKeptOpen As Boolean = False, shownFundCol As String = Nothing, custodianLocked As Boolean = False
            Dim afterNew As List(Of String) = Nothing
            OpenTab(UC, "Portfolio Holding Match",
                    Sub()
                        WhenShown(Of ObreRo.FormPHMCustodian)(
                            Sub(f)
                                first = CType(f.GridControl1.DataSource, DataTable).Copy()
                                ' the grid lists the custodians by BIC code: rows are addressed in its order
                                Dim codes As List(Of String) = ShownIn(f.GridViewBroker, "qCPCode")
                                f.GridViewBroker.SetRowCellValue(codes.IndexOf("PHMCUS1"), "PHM", True)
                                f.GridViewBroker.SetRowCellValue(codes.IndexOf("PHMCUS2"), "PHM", False)
                                Press(f, "BtnSave")
                            End Sub)
                        Press(UC, "BtnBroker")
                        WhenShown(Of ObreRo.FormPHMCustodian)(Sub(f) again = CType(f.GridControl1.DataSource, DataTable).Copy())
                        Press(UC, "BtnBroker")
                        WhenShown(Of ObreRo.FormPHMExcelColumn)(
                            Sub(f)
                                WhenShown(Of ObreRo.FormPHMExcelColList)(
                                    Sub(c)
                                        c.CmbCPCode.SetMyValue("PHMCUS1")
                                        c.TxtExtFundCol.EditValue = "B"
                                        c.TxtExtStockCol.EditValue = "C"
                                        Press(c, "BtnSave")
                                        blankKeptOpen = c.Visible
                                        c.TxtExtUFVCol.EditValue = "F"
                                        Press(c, "BtnSave")
                                    End Sub)
                                f.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                                Dim grid As DataTable = CType(f.GridUC1._Grid.DataSource, DataTable)
                                afterNew = Listed(grid, "qCPCode")
                                f.GridUC1._GridView.FocusedRowHandle = afterNew.IndexOf("PHMCUS2")
                                WhenShown(Of ObreRo.FormPHMExcelColList)(
                                    Sub(c)
                                        shownFundCol = c.TxtExtFundCol.Text
                                        custodianLocked = Not c.CmbCPCode.Enabled
                                        c.TxtExtUFVCol.EditValue = "K"
                                        Press(c, "BtnSave")
                                    End Sub)
                                f.GridUC1._ToolBar.Items("ToolStripButton3").PerformClick()
                            End Sub)
                        Press(UC, "BtnExcelCol")
                    End Sub)
            Assert.Equal("False", CStr(first.Select("qCPCode = 'PHMCUS1'")(0)("PHM")))
            Assert.Equal("True", CStr(first.Select("qCPCode = 'PHMCUS2'")(0)("PHM")))
            Assert.Empty(first.Select("qCPCode = 'PHMCUS3'"))
            Assert.Equal("True", CStr(again.Select("qCPCode = 'PHMCUS1'")(0)("PHM")))
            Assert.Equal("False", CStr(again.Select("qCPCode = 'PHMCUS2'")(0)("PHM")))
            Assert.Equal("Manual", CStr(AppServer.Store.Table("aaAAACounterPartySdf").Select("qCPCode = 'PHMCUS3'")(0)("CommunicationMethod")))
            Assert.True(blankKeptOpen)
            Assert.Contains("PHMCUS1", afterNew)
            Assert.Equal("D", shownFundCol)
            Assert.True(custodianLocked)
            Dim mapped As DataRow() = AppServer.Store.Table("BoAAAPHMExcelCol").Select("qCPCode IN ('PHMCUS1', 'PHMCUS2')", "qCPCode")
            Assert.Equal({"B", "C", "F"}, {CStr(mapped(0)("ExtFundCodeCol")), CStr(mapped(0)("ExtStockCodeCol")), CStr(mapped(0)("ExtUFVCol"))})
            Assert.Equal({"D", "E", "K"}, {CStr(mapped(1)("ExtFundCodeCol")), CStr(mapped(1)("ExtStockCodeCol")), CStr(mapped(1)("ExtUFVCol"))})
        Finally
            sampleMatching()
        End Try
    End Sub

    ' PORTFOLIO > Setting > Strategy Wizard (SDFTranService): the models are listed with their stocks
    ' summed up; a stock added to a model in its wizard (not without a stock chosen) is saved, and
    ' the wizard and the list count it.
    <Fact>
    Public Sub StrategyWizardAddsAStockToAModelThatTheListCounts()
        SignIn()
        Dim list As New ObreRo.FormStrategyList
        Dim before As Integer = -1, after As DataRow = Nothing
        Dim keptOpen As Boolean = False
        Dim wizardStocks As List(Of String) = Nothing, cashText As String = Nothing
        OpenDialog(list, Sub()
                             Dim view As GridView = ViewOf(list, "GridData")
                             Dim row As Integer = ShownIn(view, "qStrategyCode").IndexOf("MODEL11")
                             before = CInt(view.GetRowCellValue(row, "StockCount"))
                             view.FocusedRowHandle = row
                             WhenShown(Of ObreRo.FormStrategyWizard)(
                                 Sub(w)
                                     WhenShown(Of ObreRo.FormStrategyPercent)(
                                         Sub(p)
                                             Press(p, "BtnSave")
                                             keptOpen = p.Visible
                                             Find(Of FendarenControls.FendarenLookUpEdit)(p, "CmbStockCode").SetMyValue("5347")
                                             Find(Of TextEdit)(p, "TxtPercent").EditValue = 30
                                             Press(p, "BtnSave")
                                         End Sub)
                                     Press(w, "btnNew")
                                     wizardStocks = ShownIn(ViewOf(w, "GridStrategy"), "qStockCode")
                                     cashText = Find(Of LabelControl)(w, "LblCashBalance").Text
                                 End Sub)
                             PressTool(list, "ToolStripMain", "BtnEdit")
                             after = CType(Find(Of GridControl)(list, "GridData").DataSource, DataTable).Select("qStrategyCode = 'MODEL11'")(0)
                         End Sub)
        Assert.Equal(1, before)
        Assert.True(keptOpen)
        Assert.Equal({"1155", "5347"}, wizardStocks.OrderBy(Function(c) c).ToArray())
        Assert.Equal("Cash Balance: 20%", cashText)
        Assert.Equal(2, CInt(after("StockCount")))
        Assert.Equal(80.0, CDbl(after("InvestmentPct")))
        Assert.Equal(20.0, CDbl(after("CashBalance")))
        Assert.Equal(30D, CDec(AppServer.Store.Table("aaAAAStrategyStockSdf").Select("qStrategyCode = 'MODEL11' AND qStockCode = '5347'")(0)("StrategyPercentage")))
    End Sub

    ' PORTFOLIO > Setting > Strategy Wizard: a model holding a fractional target percentage shows the
    ' cash balance left at its full value (100 - 50 - 25.5 = 24.5), as the grid footer sums it.
    <Fact>
    Public Sub StrategyWizardShowsTheCashBalanceOfAFractionalTargetPercentage()
        SignIn()
        Dim model As String = "MODEL" & DateTime.Now.ToString("HHmmssfff")
        AppServer.Store.Insert("aaAAAStrategyStockSdf", "qStrategyCode", model, "qStockCode", "1155", "StrategyPercentage", 50D, "KeyInBy", "admin", "KeyInDate", #2026-01-02#)
        AppServer.Store.Insert("aaAAAStrategyStockSdf", "qStrategyCode", model, "qStockCode", "5347", "StrategyPercentage", 25.5D, "KeyInBy", "admin", "KeyInDate", #2026-01-02#)
        Dim wizard As New ObreRo.FormStrategyWizard(model, "Fractional Model")
        Dim cashText As String = Nothing
        OpenDialog(wizard, Sub() cashText = Find(Of LabelControl)(wizard, "LblCashBalance").Text)
        Assert.Equal("Cash Balance: 24.5%", cashText)
    End Sub

End Class
