' The reverse repo list and the bond multipurpose transaction screens, created as the ribbon
' handlers of FormOnePortfolioMain.RibbonItemsAndNotifications.vb create them, against the application server stand-in.
Public Class RepoAndBondTranScreensTests

    ''' <summary>
    ''' Picks a bond, enters units, price, expenses and income, and reads the derived cost and net
    ''' proceeds. It then checks that a save is held back until fund, counterparty and investment
    ''' type are set, and that once confirmed it is stored and the form is cleared.
    ''' </summary>
    <Fact>
    Public Sub BondMultipurposeTransactionComputesCostAndNetProceedsAndSavesTheTransaction()
        SignIn()
        Dim _uc As New ObreRo.UcRPBNDMultipurposeTran
        ' A fresh eight-character suffix makes the remark unique, so the saved row can be picked
        ' out by Remarks alone even when other tests have stored multipurpose transactions in the
        ' same store.
        Dim remark As String = "MPT-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' These locals are filled inside the tab callback and asserted only after OpenTab returns.
        Dim cost As String = Nothing, net As String = Nothing, fundAfter As String = Nothing, maturity As Date
        OpenTab(_uc, "Multipurpose Transaction", Sub()
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("MGS2030")
                                                     ' Read right after the stock is picked, so the
                                                     ' maturity asserted later comes from that pick and
                                                     ' not from any entry made below.
                                                     maturity = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpMaturityDate").DateTime
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtUnit").Text = "1000000"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtPrice").Text = "98.5"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtExpenses").Text = "10"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtIncome").Text = "30"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "lstRemarks").Text = remark
                                                     ' Cost and net proceeds are read before any save.
                                                     ' With 1,000,000 units at 98.5, the asserted cost of
                                                     ' 985,000 equals units times price over 100, and the
                                                     ' net of -984,980 equals -985,000 less the 10
                                                     ' expenses plus the 30 income.
                                                     cost = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtCost").Text
                                                     net = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtSCNetProceed").Text
                                                     ' No fund chosen yet: the rules stop the save before any question.
                                                     Press(_uc, "BtnSave")
                                                     ' An empty message list proves the first save
                                                     ' stopped silently: neither the confirmation
                                                     ' question nor an error text was shown.
                                                     Assert.Empty(Messages)
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND01")
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCPCode").SetMyValue("DDSBRK1")
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbInvType").SetMyValue("AFS")
                                                     ' The OK is queued before the press because the
                                                     ' confirmation question is asked while the button is
                                                     ' handled.
                                                     Answers.Enqueue(DialogResult.OK)
                                                     Press(_uc, "BtnSave")
                                                     ' Read after the save, so the empty text asserted
                                                     ' below shows that the fund selection was cleared.
                                                     fundAfter = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").Text
                                                 End Sub)
        Assert.Equal(985000D, CDec(cost))
        Assert.Equal(-984980D, CDec(net))
        Assert.Equal(New Date(2030, 6, 15), maturity)
        ' The save was confirmed and done; the form is reset for the next entry.
        Assert.Equal({"Would you like to continue save?", "Done"}, Messages.ToArray())
        Assert.Equal("", fundAfter)
        ' Selecting on the unique remark finds only this test's row, and the stored net proceeds
        ' must equal the figure read from the screen.
        Dim saved = AppServer.Store.Table("BoAAAMultipurposeTrn").Select("Remarks = '" & remark & "'")
        Assert.Single(saved)
        Assert.Equal("FUND01", CStr(saved(0)("qFundCode")))
        Assert.Equal("MGS2030", CStr(saved(0)("qStockCode")))
        Assert.Equal(-984980D, CDec(saved(0)("SCNetProceed")))
    End Sub

    ''' <summary>
    ''' Walks one reverse repo through several steps: a fund without bonds, a save refused for
    ''' missing details, and a confirmed booking. The booking is then reopened from the listing with
    ''' its bonds, details and freeze total intact. The four messages asserted below arise from
    ''' these steps in that order.
    ''' </summary>
    <Fact>
    Public Sub ReverseRepoRefusesASaveWithoutTheDealDetailsAndBooksTheRepoOnTheBondsFrozen()
        SignIn()
        Dim _uc As New ObreRo.UCRCBoReverseRepoList
        Dim listed As List(Of String) = Nothing, noBonds As Boolean, total As String = Nothing, fundAfter As String = Nothing
        Dim deals As List(Of String) = Nothing, shown As String() = Nothing, totalShown As String = Nothing
        OpenTab(_uc, "Reverse Repo Screen", Sub()
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcRR")
                                                Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode")
                                                ' A fund without bonds: the screen says so and stays locked.
                                                fund.SetMyValue("FUND04")
                                                ' Read right after FUND04 is picked, before FUND05
                                                ' unlocks the screen again.
                                                noBonds = Not Find(Of DevExpress.XtraEditors.SimpleButton)(_uc, "btnSave").Enabled
                                                fund.SetMyValue("FUND05")
                                                ' The grid's master IDs for FUND05 are captured
                                                ' before any freeze is entered, giving the two bonds
                                                ' asserted later.
                                                listed = ListedIn(grid, "qMasterID")
                                                ' Saving with bonds listed but no deal details
                                                ' produces the second message, the
                                                ' insert-all-information error.
                                                Press(_uc, "btnSave")
                                                ' Part of the first bond and all of the second are frozen for the repo.
                                                Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                ' Rows 0 and 1 follow the order captured in listed.
                                                ' Adding 1,500,000 and 1,000,000 gives the 2,500,000
                                                ' total freeze units asserted from txtTotal.
                                                view.SetRowCellValue(0, "sendFreezeUnit", 1500000D)
                                                view.SetRowCellValue(1, "sendFreezeUnit", 1000000D)
                                                ' The total text is read once the freeze units are
                                                ' set, and is compared later with the text shown
                                                ' after the deal is reopened.
                                                total = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtTotal").Text
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCurrency").SetMyValue("MYR")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFI").SetMyValue("RRFI01")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSourceBankAcc").SetMyValue("RRACC0501")
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceAmount").Value = 2000000D
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceRate").Value = 3.5D
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceHairCut").Value = 10D
                                                ' OK answers the save question, which appears as the
                                                ' third message, with the done notice as the fourth.
                                                Answers.Enqueue(DialogResult.OK)
                                                Press(_uc, "btnSave")
                                                fundAfter = fund.Text
                                                ' The deal is listed again for the fund and opened for editing: the screen shows it back.
                                                WhenShown(Of ObreRo.FormRPReverseRepoListing)(Sub(f)
                                                                                                  Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND05")
                                                                                                  deals = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcRecord"), "qCPCode")
                                                                                                  Press(f, "btnEdit")
                                                                                              End Sub)
                                                Press(_uc, "btnEdit")
                                                ' CStr(CDbl(...)) turns the calc edits' decimal
                                                ' values into plain text such as "2000000", "3.5"
                                                ' and "10", the form the array asserted below uses.
                                                shown = {fund.Text, Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFI").Text, Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSourceBankAcc").Text,
                                                         CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceAmount").Value)), CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceRate").Value)), CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceHairCut").Value))}
                                                totalShown = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtTotal").Text
                                            End Sub)
        Assert.True(noBonds)
        ' Order matters: row 0 is the bond that received 1,500,000 frozen units above.
        Assert.Equal({"RRB0000501", "RRB0000502"}, listed.ToArray())
        Assert.Equal("(Selected) Total Freeze Market Value : 2,513,750.00. Total Freeze Units : 2,500,000.00", total)
        ' Exactly four messages means that reopening the deal through the listing showed none.
        Assert.Equal(4, Messages.Count)
        Assert.StartsWith("FUND04 don't has any bond in", Messages(0))
        Assert.Equal("Error! Please insert all the information.", Messages(1))
        Assert.Equal({"Are you sure to Save the record?", "Reverse Repo Event Done."}, Messages.Skip(2).ToArray())
        ' The empty fund text shows the screen was cleared after the booking and before the deal
        ' was reopened.
        Assert.Equal("", fundAfter)
        ' The repo stored as one cash event on the security RER*MYR*RRF1, listed again and shown back with its bonds frozen.
        Assert.Single(AppServer.Store.Table("BoAAAPositionTrn").Select("qFundCode = 'FUND05' AND qTrnCode = 'RE' AND qStockCode = 'RER*MYR*RRF1'"))
        Assert.Equal({"RRFI01"}, deals.ToArray())
        Assert.Equal({"FUND05", "RRFI01", "RRACC0501", "2000000", "3.5", "10"}, shown)
        ' The freeze total shown after reopening must match the text read before the save, so the
        ' frozen units came back with the deal.
        Assert.Equal(total, totalShown)
    End Sub

    ''' <summary>
    ''' Books a reverse repo on FUND02, then drives the threshold, freeze and listing forms that are
    ''' opened from this screen. Each form's handler is registered just before the button that opens
    ''' it. The messages those forms raise are checked in order at the end.
    ''' </summary>
    <Fact>
    Public Sub ReverseRepoFormsChangeTheThresholdAndFrozenBondsTopUpTheMarginAndReverseTheDeal()
        SignIn()
        Dim _uc As New ObreRo.UCRCBoReverseRepoList
        ' Each list is filled inside one of the form handlers and checked after OpenTab returns.
        Dim thresholds As List(Of String) = Nothing, frozen As List(Of String) = Nothing, listed As String() = Nothing, margins As List(Of String) = Nothing, marginsLeft As List(Of String) = Nothing
        OpenTab(_uc, "Reverse Repo Screen", Sub()
                                                ' A repo on FUND02's two bonds, booked as the screen books it (threshold 5 %).
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                                Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcRR").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                view.SetRowCellValue(0, "sendFreezeUnit", 1000000D)
                                                view.SetRowCellValue(1, "sendFreezeUnit", 400000D)
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCurrency").SetMyValue("MYR")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFI").SetMyValue("RRFI01")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSourceBankAcc").SetMyValue("BANKAC02")
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceAmount").Value = 1000000D
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceRate").Value = 3.2D
                                                ' No haircut is set here, unlike the previous test.
                                                ' The OK answers the save question, giving the first
                                                ' two expected messages.
                                                Answers.Enqueue(DialogResult.OK)
                                                Press(_uc, "btnSave")
                                                ' Threshold control: the deal's threshold raised to 7.5 % and listed again.
                                                WhenShown(Of ObreRo.FormRPReverseRepoThreshold)(Sub(f)
                                                                                                    Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND02")
                                                                                                    ' Refresh loads the fund's deals into gcRecord
                                                                                                    ' before row 0 is edited.
                                                                                                    Press(f, "btnRefresh")
                                                                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcRecord")
                                                                                                    Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                                                                    gv.SetRowCellValue(0, "Threshold", 7.5D)
                                                                                                    ' Row 0 is both edited and selected before Update,
                                                                                                    ' and the thresholds are read only after Update so
                                                                                                    ' they reflect the saved change.
                                                                                                    gv.SelectRow(0)
                                                                                                    Press(f, "btnUpdate")
                                                                                                    thresholds = ListedIn(grid, "Threshold")
                                                                                                End Sub)
                                                ' This press opens the threshold form and runs the
                                                ' handler registered above; its update yields the
                                                ' third expected message, "Done".
                                                Press(_uc, "btnThreshold")
                                                ' Freeze control: the first bond's frozen units cut to 800,000, the second one released.
                                                WhenShown(Of ObreRo.FormRPReverseRepoFreezeEdit)(Sub(f)
                                                                                                     Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND02")
                                                                                                     Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcRR")
                                                                                                     Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                                                                     gv.SetRowCellValue(0, "FreezeUnit", 800000D)
                                                                                                     gv.SetRowCellValue(1, "Select", False)
                                                                                                     ' No answers the freeze question, the fourth
                                                                                                     ' expected message, whose text is not compared. The
                                                                                                     ' freeze still completes with "Freeze Control Event
                                                                                                     ' Done.".
                                                                                                     Answers.Enqueue(DialogResult.No)
                                                                                                     Press(f, "btnUpdate")
                                                                                                     ' Zip pairs each listed master ID with its freeze
                                                                                                     ' units, and CDbl prints 800000D as "800000", giving
                                                                                                     ' entries such as "RRB0000601 800000".
                                                                                                     frozen = ListedIn(grid, "qMasterID").Zip(ListedIn(grid, "FreezeUnit"), Function(m, u) m & " " & CDbl(u)).ToList()
                                                                                                 End Sub)
                                                ' This press opens the freeze form and runs the
                                                ' handler just registered.
                                                Press(_uc, "btnFreezeControl")
                                                ' The listing: a margin call of nothing is refused; a top-up and a clawback are booked and listed
                                                ' as the deal's margins; the deal is reversed and no longer listed.
                                                WhenShown(Of ObreRo.FormRPReverseRepoListing)(Sub(f)
                                                                                                  Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode")
                                                                                                  fund.SetMyValue("FUND02")
                                                                                                  Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcRecord")
                                                                                                  ' Captured before any margin action: row 0's
                                                                                                  ' counterparty, threshold and total collateral
                                                                                                  ' value. Each passes through CDbl, so 7.5 prints as
                                                                                                  ' "7.5" and 81,000,000.00 as "81000000".
                                                                                                  listed = {ListedIn(grid, "qCPCode")(0), CStr(CDbl(ListedIn(grid, "Threshold")(0))), CStr(CDbl(ListedIn(grid, "TotalCollateralValue")(0)))}
                                                                                                  ' Pressed with no top-up value, this gives the
                                                                                                  ' "Please insert Margin Call value." message.
                                                                                                  Press(f, "btnTopUp")
                                                                                                  Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtRemark").Text = "Margin call"
                                                                                                  ' A positive top-up and a negative clawback are each
                                                                                                  ' confirmed with OK, giving two confirm-and-done
                                                                                                  ' pairs of messages.
                                                                                                  For Each amount As Decimal In {250000D, -50000D}
                                                                                                      Find(Of DevExpress.XtraEditors.CalcEdit)(f, "ceTopUp").Value = amount
                                                                                                      Answers.Enqueue(DialogResult.OK)
                                                                                                      Press(f, "btnTopUp")
                                                                                                  Next
                                                                                                  ' The top-up reversed from the deal's margin record, then listed again.
                                                                                                  WhenShown(Of ObreRo.FormRPMarginListing)(Sub(m)
                                                                                                                                               margins = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(m, "gcRecord"), "Amount")
                                                                                                                                               Answers.Enqueue(DialogResult.Yes)
                                                                                                                                               Press(m, "btnReverse")
                                                                                                                                           End Sub)
                                                                                                  DoubleClickGrid(grid)
                                                                                                  ' A second handler is registered for the second
                                                                                                  ' double click, which reopens the margin listing to
                                                                                                  ' read what is left after the reversal.
                                                                                                  WhenShown(Of ObreRo.FormRPMarginListing)(Sub(m) marginsLeft = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(m, "gcRecord"), "Amount"))
                                                                                                  DoubleClickGrid(grid)
                                                                                                  ' No answers the deal's reversal question, the
                                                                                                  ' thirteenth message, whose text is masked; "Done!"
                                                                                                  ' follows.
                                                                                                  Answers.Enqueue(DialogResult.No)
                                                                                                  Press(f, "btnReverse")
                                                                                                  ' Clearing the fund and picking it again reloads the
                                                                                                  ' listing, which now has no record for FUND02 and
                                                                                                  ' gives the fifteenth message.
                                                                                                  fund.SetMyValue("")
                                                                                                  fund.SetMyValue("FUND02")
                                                                                              End Sub)
                                                ' This press opens the listing form and runs the
                                                ' handler above, where the margin listing handlers
                                                ' are in turn set up.
                                                Press(_uc, "btnEdit")
                                            End Sub)
        ' CStr(CDbl(t)) normalizes the threshold text to "7.5" whatever decimal places the grid
        ' returns.
        Assert.Equal({"7.5"}, thresholds.Select(Function(t) CStr(CDbl(t))).ToArray())
        ' The fund's other holdings (other tests add to them) are listed after the deal's bonds, not frozen.
        Assert.Equal("RRB0000601 800000", frozen(0))
        ' Contains is used rather than an index, since other tests' holdings can shift where
        ' P8MP01 appears.
        Assert.Contains("P8MP01 1000", frozen)
        ' Listed again with the new threshold and the 800,000 units still frozen at 101.25.
        Assert.Equal({"RRFI01", "7.5", "81000000"}, listed)
        ' The top-up and clawback are listed in booking order before the reversal; afterwards only
        ' the clawback remains.
        Assert.Equal({250000D, -50000D}, margins.Select(Function(a) CDec(a)).ToArray())
        Assert.Equal({-50000D}, marginsLeft.Select(Function(a) CDec(a)).ToArray())
        ' (The freeze and reversal questions, left out here, are answered No.)
        Dim expected As String() = {"Are you sure to Save the record?", "Reverse Repo Event Done.", "Done", Nothing, "Freeze Control Event Done.", "Please insert Margin Call value.",
                                    "Confirm the transaction?", "Done", "Confirm the transaction?", "Done", "Reverse the focused record?", "Reverse Done!", Nothing, "Done!"}
        ' The Select with an index compares the first 14 messages, but replaces each one whose
        ' expected entry is Nothing: the freeze question at index 3 and the reversal question at
        ' index 12. Their texts are therefore not checked.
        Assert.Equal(expected, Messages.Take(14).Select(Function(m, i) If(expected(i) Is Nothing, Nothing, m)).ToArray())
        ' The fifteenth message must begin with the fund's repo prefix; the rest of it is not
        ' compared.
        Assert.StartsWith("There are no any records with REPO - FUND02 - ", Messages(14))
        Assert.Equal(15, Messages.Count)
    End Sub

    ' A fund on the second cycle (FundCycle 1, business date 20 Nov 2026) picked under Reverse Repo and
    ' then switched to Repo (the mode is open again once an edit is cancelled) keeps its cycle's dates.
    <Fact>
    Public Sub ReverseRepoSwitchedToRepoKeepsTheDatesOfTheFundsCycle()
        SignIn()
        ' The fund and cycle tables are shared with the other tests, so everything changed below
        ' is recorded first and restored in the Finally block.
        Dim funds As DataTable = AppServer.Store.Table("aaAAAFundSdf")
        ' previous holds FUND05's current FundCycle, or DBNull when the column does not exist yet,
        ' so the restore writes back the same value.
        Dim previous As Object = If(funds.Columns.Contains("FundCycle"), funds.Select().First(Function(r) AppServer.Store.Same(r("qFundCode"), "FUND05"))("FundCycle"), DBNull.Value)
        ' added records that the Upsert below will create the FundCycle column, so the Finally
        ' block can remove it again.
        Dim added As Boolean = Not funds.Columns.Contains("FundCycle")
        ' cycleHeld tells whether a cycle 1 row already exists; if it does not, the row created
        ' below is deleted afterwards.
        Dim cycleHeld As Boolean = AppServer.Store.Find("qCycle", "_aaAAACycleSdf", "qCycle", 1) IsNot Nothing
        ' The old business date is kept as text, and an empty result is written back as DBNull.
        Dim bizDateBefore As String = AppServer.Store.Find("BoBizDate", "_aaAAACycleSdf", "qCycle", 1)
        Dim placement, valueDate As Date, listed As List(Of String) = Nothing
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "FundCycle", 1)
        ' The business date set here is the one that placement and value date are expected to
        ' equal below.
        AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", New Date(2026, 11, 20))
        Try
            Dim _uc As New ObreRo.UCRCBoReverseRepoList
            OpenTab(_uc, "Reverse Repo Screen", Sub()
                                                    Dim mode = Find(Of DevExpress.XtraEditors.RadioGroup)(_uc, "rgRROD")
                                                    ' The fund is picked under Reverse Repo first and
                                                    ' the mode is switched afterwards, so the test
                                                    ' checks the dates kept through the switch rather
                                                    ' than those set by a fresh pick.
                                                    mode.EditValue = "REVERSEREPO"
                                                    Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND05")
                                                    mode.EditValue = "REPO"
                                                    placement = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dePlacementDate").DateTime
                                                    valueDate = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "deValueDate").DateTime
                                                    ' The grid is also read after the switch; it must
                                                    ' still list FUND05's bond RRB0000501.
                                                    listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcRR"), "qMasterID")
                                                End Sub)
        Finally
            ' Restoring in Finally runs even when an action inside the tab throws, so a failure
            ' cannot leave FUND05 on cycle 1 for the next tests.
            AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "FundCycle", previous)
            AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", If(String.IsNullOrEmpty(bizDateBefore), CObj(DBNull.Value), bizDateBefore))
            If added Then funds.Columns.Remove("FundCycle")
            If Not cycleHeld Then AppServer.Store.Delete("_aaAAACycleSdf", "qCycle", 1)
        End Try
        ' The values were captured before the restore, so asserting after the Finally still checks
        ' what the screen showed.
        Assert.Equal(New Date(2026, 11, 20), placement)
        Assert.Equal(New Date(2026, 11, 20), valueDate)
        Assert.Contains("RRB0000501", listed)
    End Sub

End Class
