' Tests drive three derivative deal-entry screens through their own controls. Each test signs in,
' opens a screen with OpenTab and does all its work inside the callback passed there, copying
' values into locals that are asserted once the callback returns. A dialog that a button opens is
' handled by a WhenShown handler registered before that button is pressed. The reversal tests
' first insert their own rows into AppServer.Store, with codes ending in DateTime.Now.Ticks so
' each run gets distinct codes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

''' <summary>Derivative jobs that answered a fixed value or changed nothing, through their screens.</summary>
Public Class JobsDerivativeDealEntryTests

    ' PORTFOLIO > Linked Note Deal Entry, DCI: USD 100,000 at 5% (typed 5 in the percent field Yield To
    ' Bank) from 17/12/2026 to 15/03/2027 on actual/actual earns 100,000 x 5% x 88 / 365 = 1,205.48.
    <Fact>
    Public Sub DciInterestIsWorkedOutOnItsDayCountBasis()
        SignIn()
        Dim uc As New UCRDLNKDealEntry
        Dim interest As Decimal = 0, yieldHeld As Decimal = 0
        ' The values are read inside the callback while the screen is still open; the asserts then
        ' run on the captured copies.
        OpenTab(uc, "Linked Note Deal Entry", Sub()
                                                  uc.rdgLinkedType.SelectedIndex = 1
                                                  uc.cmbBaseCurr.EditValue = "USD"
                                                  uc.dtpStartSettleDate.DateTime = New Date(2026, 12, 17)
                                                  uc.dtpMaturityDate.DateTime = New Date(2027, 3, 15)
                                                  uc.calcPrincipalAmt.Value = 100000
                                                  ' 17/12/2026 to 15/03/2027 counts 14 days left in
                                                  ' December, 31 in January, 28 in February (2027 is
                                                  ' not a leap year) and 15 in March, which gives the
                                                  ' 88 days used for the 1,205.48.
                                                  uc.cmbExcelBasis.SelectedIndex = 1
                                                  ' The text is typed as a user would enter it. The
                                                  ' assert on 0.05 shows that the typed 5 is held as a
                                                  ' fraction.
                                                  JobsCorporateEventRatioTests.TypeAsUser(uc.calcYTBank, "5")
                                                  yieldHeld = uc.calcYTBank.Value
                                                  ' The interest is read only after the yield is
                                                  ' typed, so it is the amount worked out from that
                                                  ' yield.
                                                  interest = uc.calcIntAmount.Value
                                              End Sub)
        Assert.Equal(0.05D, yieldHeld)
        Assert.Equal(1205.48D, interest)
    End Sub

    ' PORTFOLIO > Interest Rate Swap Deal Entry, Close: FUND01's swap IRSMSTJ51 (receiving KLB, 3.9% for
    ' 15/09-15/12/2026, against 3.75% fixed, actual/365) settles 1,000,000 x 0.15% x 91 / 365 = 373.97;
    ' saved, the holding is closed and no longer listed.
    <Fact>
    Public Sub IrsHoldingIsClosedWithItsPeriodsNetInterest()
        SignIn()
        Dim uc As New UCRPIRSDealEntry
        Dim proceed As Object = Nothing
        Dim listedAfter As List(Of String) = Nothing
        ' The same handler serves both listings. listedAfter is overwritten each time, so after
        ' the second listing it holds what is listed once the close has been saved.
        Dim pickHolding As Action(Of FormIRSHolding) = Sub(f)
                                                           f.cmbStockCode.EditValue = "IRS*MYR*B01*3M"
                                                           Press(f, "btnList")
                                                           listedAfter = ListedIn(f.gcIRSHolding, "qMasterID")
                                                           ' A row is selected only when the swap is listed, so
                                                           ' the second run, where the swap should be gone,
                                                           ' simply records the listing.
                                                           If listedAfter.Contains("IRSMSTJ51") Then
                                                               ' SelectRow takes the row at the position the swap's
                                                               ' ID has in the IDs read from the grid.
                                                               f.gcIRSHoldingView.SelectRow(listedAfter.IndexOf("IRSMSTJ51"))
                                                               Press(f, "btnSelect")
                                                           End If
                                                       End Sub
        OpenTab(uc, "IRS Deal Entry", Sub()
                                          uc.cmbTranType.SelectedIndex = 2
                                          WhenShown(pickHolding)
                                          Press(uc, "btnListHolding")
                                          ' The net proceed is read from the first row before the
                                          ' save. 15/09 to 15/12 counts 15 + 31 + 30 + 15 = 91
                                          ' days, and the 3.9% against 3.75% leaves 0.15%.
                                          proceed = CType(uc.gcIRS.DataSource, DataTable).Rows(0)("SCNetProceed")
                                          Press(uc, "btnSave")
                                          ' Choosing Close again and listing again re-runs
                                          ' pickHolding, which records the holdings left after the
                                          ' save.
                                          uc.cmbTranType.SelectedIndex = 2
                                          WhenShown(pickHolding)
                                          Press(uc, "btnListHolding")
                                      End Sub)
        ' The cell value comes back as Object, so it is converted with CDbl before it is compared
        ' with 373.97.
        Assert.Equal(373.97, CDbl(proceed))
        Assert.Contains(MainMdl.MYLanguage.Str_RecordsSaved, Messages)
        Assert.Empty(listedAfter)
    End Sub

    ' PORTFOLIO > Interest Rate Swap Deal Entry, Edit/Reverse, Reverse: an opening deal of 11/09/2026 (as
    ' the sample IRSTRNJ51, a deal of the test's own: reversing IRSTRNJ51 takes the sample holding the
    ' close test closes), ticked and reversed, leaves the listing.
    <Fact>
    Public Sub IrsDealReversedLeavesTheListing()
        SignIn()
        Dim deal As String = "IRST51B" & DateTime.Now.Ticks
        ' The trade date set here is the same date the listing dialog filters on, so the inserted
        ' deal appears in the first listing.
        AppServer.Store.Insert("pvBoAAAPositionTrnGetTrnMstExt", "qEventTrxID", deal, "MasterBuyID", "IRSM51B" & DateTime.Now.Ticks, "qFundCode", "FUND01", "qStockCode", "IRS*MYR*B01*3M", "qTrnCode", "IO",
                               "DerType", "1", "TradeDate", New Date(2026, 9, 11), "MaturityDate", New Date(2029, 9, 15), "LCD", New Date(2026, 9, 15), "NCD", New Date(2026, 12, 15), "FixedRate", 0.0375D,
                               "FloatRate", 0.039D, "TranPrice", 0.0375D, "UnitFaceValue", 1000000D, "SCNetProceed", 0D, "SettCurrency", "MYR", "ReversalFlag", 0, "Remarks", "IRS opened with BRK01")
        Dim uc As New UCRPIRSDealEntry
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        OpenTab(uc, "IRS Deal Entry", Sub()
                                          uc.cmbTranType.SelectedIndex = 3
                                          WhenShown(Of FormIRSTrnListing)(Sub(f)
                                                                              f.dtpTradeDate.DateTime = New Date(2026, 9, 11)
                                                                              Press(f, "btnList")
                                                                              before = ListedIn(f.gcIRSTrn, "qEventTrxID")
                                                                              ' The Select cell is ticked on the row at the deal's
                                                                              ' position in the listed IDs, which is the row that
                                                                              ' btnReverse acts on.
                                                                              f.gvIRSTrn.SetRowCellValue(before.IndexOf(deal), "Select", True)
                                                                              Press(f, "btnReverse")
                                                                              ' The same trade date is set again before listing,
                                                                              ' so both listings use the same filter and differ
                                                                              ' only by the reversal.
                                                                              f.dtpTradeDate.DateTime = New Date(2026, 9, 11)
                                                                              Press(f, "btnList")
                                                                              after = ListedIn(f.gcIRSTrn, "qEventTrxID")
                                                                          End Sub)
                                          ' Pressing Reverse on the screen opens the listing
                                          ' dialog that the handler registered above works on.
                                          Press(uc, "btnReverse")
                                      End Sub)
        Assert.Contains(deal, before)
        Assert.DoesNotContain(deal, after)
    End Sub

    ' PORTFOLIO > Currency Forward Deal Entry: a forward deal picked with Edit and reversed leaves the
    ' forward holding list.
    <Fact>
    Public Sub ForwardDealReversedLeavesTheHoldingList()
        SignIn()
        Dim master As String = "FWD51B" & DateTime.Now.Ticks, group As String = "FWG51B" & DateTime.Now.Ticks
        ' The face value -20,000 at the price 4.25 gives the 85,000 stored as the settled value
        ' and the net proceed.
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", master, "ParcelID", master, "qFundCode", "FUND01", "qStockCode", "DCF*USD*MYR*CUST01", "qProductType", "FWD", "qTrnCode", "WO",
                               "qCPCode", "CUST01", "qEventTrxID", group, "TradeDate", New Date(2026, 3, 2), "AccDate", New Date(2026, 3, 2), "PurchaseDate", New Date(2026, 3, 2), "PayDate", New Date(2026, 3, 4),
                               "MaturityDate", New Date(2027, 4, 15), "NCD", New Date(2027, 4, 13), "UnitFaceValue", -20000D, "TranPrice", 4.25D, "fRefPrice", 4.25D, "fTranRefPrice", 4.25D, "WSPrice", 4.25D,
                               "WSProfit", 0D, "WSSettledValue", 85000D, "SCNetProceed", 85000D, "SettCurrency", "MYR", "ContractNote", "CN" & master, "ValCode", "VAL01", "MasterBuyID", master,
                               "vaHedgeTagKey", "HTKJ1", "qEvtDeclareID", "HTKJ1", "CrossTrade", "0", "Remarks", "Forward to reverse")
        Dim myUc As New UcRPCurrencyForwardBO()
        Dim loaded As String = Nothing, listed As List(Of String) = Nothing
        OpenTab(myUc, "Currency Forward Deal Entry", Sub()
                                                         WhenShown(Of FormFWDTrnListing)(Sub(dialog)
                                                                                             Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                             ' The row is focused at the position the inserted
                                                                                             ' master ID has in the dialog's grid, which makes it
                                                                                             ' the row that BtnOK returns to btnEdit.
                                                                                             CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(grid, "qMasterID").IndexOf(master)
                                                                                             Press(dialog, "BtnOK")
                                                                                         End Sub)
                                                         Press(myUc, "btnEdit")
                                                         loaded = myUc.txtMasterID.Text
                                                         ' Yes is queued before Reverse, so a confirmation
                                                         ' shown by the reverse is answered Yes.
                                                         Answers.Enqueue(DialogResult.Yes)
                                                         Press(myUc, "btnReverse")
                                                         ' The holding list is opened with this choice
                                                         ' selected. Its dialog is read and then cancelled,
                                                         ' so nothing in it is picked.
                                                         myUc.rgOpenClose.SelectedIndex = 1
                                                         WhenShown(Of FormCurrencyFwdHolding)(Sub(dialog)
                                                                                                  listed = ListedIn(Find(Of GridControl)(dialog, "Grid_Data"), "qMasterID")
                                                                                                  Press(dialog, "BtnCancel")
                                                                                              End Sub)
                                                         Press(myUc, "btnListHolding")
                                                     End Sub)
        ' This checks that Edit loaded the inserted deal, so the reversal asserted next acted on
        ' that deal.
        Assert.Equal(master, loaded)
        Assert.Contains(MainMdl.MYLanguage.Str_TransactionReversed, Messages)
        Assert.DoesNotContain(master, listed)
    End Sub

End Class
