' Exercises the pricing, cash, bond, property and approval screens end to end against the test
' server behind AppServer. Each test signs in, opens a screen as a tab or dialog, drives its
' buttons, combos and grid cells, and then checks two things: what the screen listed and the rows
' left in AppServer.Store. A step on a form that opens modally is registered with WhenShown or
' OnDialog before the click that opens it, and the values it records are asserted after the call
' returns. Answers is filled with replies to confirmation prompts before each click that asks for
' one, and Messages collects what the screens reported. OnDialog parks a dialog step's exception
' in a shared field, and ThrowDialogFailure rethrows it once the tab has closed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' A screen of each pricing, processing, accounting, unit trust, cash, derivative, bond, loan and
' property service, created as its ribbon handler creates it: it lists rows from the server and
' saves a row that its listing then shows.
Public Class PricingAndCashServiceScreensTests

    ''' <summary>
    ''' Finds the named ToolStrip anywhere under root and clicks its item by name. Item lookup is by
    ''' the item's Name, so a renamed button makes Items(buttonName) return Nothing and the click
    ''' throws.
    ''' </summary>
    Private Shared Sub PressTool(ByVal root As Control, ByVal stripName As String, ByVal buttonName As String)
        Find(Of ToolStrip)(root, stripName).Items(buttonName).PerformClick()
    End Sub

    ' WhenShown, keeping a failure of the step on the dialog to be thrown once the screen is closed.
    Private Shared m_DialogFailure As Exception

    ''' <summary>
    ''' Wraps WhenShown so that an exception thrown inside the step cannot be lost inside the shown
    ''' dialog. The exception is stored and later surfaced by ThrowDialogFailure, which the test
    ''' must call after its OpenTab or OpenDialog returns.
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal stepOnForm As Action(Of T))
        ' Clears any failure left by an earlier test, so a stale exception is never rethrown for
        ' this one.
        m_DialogFailure = Nothing
        WhenShown(Of T)(Sub(f)
                            Try
                                stepOnForm(f)
                            Catch ex As Exception
                                ' Only the last failure is kept. The step stops at the throwing
                                ' line, so any later assertions in the step are skipped and the
                                ' values they would have set stay Nothing.
                                m_DialogFailure = ex
                            End Try
                        End Sub)
    End Sub

    Private Shared Sub ThrowDialogFailure()
        ' Joins the screen messages with " | " so the failure shows what the screen reported. The
        ' original exception is passed on as the inner exception to keep its stack.
        If m_DialogFailure IsNot Nothing Then Throw New Exception("The step on the dialog failed: " & m_DialogFailure.Message & " (messages: " & String.Join(" | ", Messages) & ")", m_DialogFailure)
    End Sub

    ' PROPERTY > Parcel SDF: a property's parcels are listed; New opens the parcel form, which keeps
    ' a parcel with blank fields unsaved, saves a filled one and the list shows it; Edit opens a
    ' sample parcel with its stored values and saves the change (put back after).
    <Fact>
    Public Sub PropertyParcelIsAddedAndListed()
        ' Signs in first, since the screens below read the user and company from the signed-in
        ' session.
        SignIn()
        ' A time stamp down to milliseconds gives each run a parcel code not already stored, so
        ' the lookup by code at the end finds exactly one row.
        Dim code As String = "PC" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRProParcelSDF
        Dim stillOpenWhenBlank As Boolean = False
        Dim areaShown As String = Nothing
        OpenTab(uc, "Parcel SDF", Sub()
                                      ' Choosing stock PR001 and pressing Refresh lists only that
                                      ' property's parcels. PARCEL01 is listed for it and PARCEL02
                                      ' is not.
                                      uc.CmbStockCode.SetMyValue("PR001")
                                      PressTool(uc, "ToolStrip1", "BtnRefresh")
                                      Assert.Contains("PARCEL01", ListedIn(uc.GridParcel, "qParcelCode"))
                                      Assert.DoesNotContain("PARCEL02", ListedIn(uc.GridParcel, "qParcelCode"))
                                      ' Registered before BtnNew is pressed, because the parcel
                                      ' form opens modally and the test continues only after it
                                      ' closes.
                                      WhenShown(Of FormRProParcel)(Sub(f)
                                                                       ' The first save is made with every field blank. The
                                                                       ' form must stay visible, which shows the save was
                                                                       ' refused.
                                                                       f.BtnSave.PerformClick()
                                                                       stillOpenWhenBlank = f.Visible
                                                                       f.TxtParcelCode.Text = code
                                                                       f.CmbParcelType.SetMyValue("SHOPLOT")
                                                                       ' Area, rate and gross rent agree: 1200 × 3.50 =
                                                                       ' 4200. The deposit of 8400 is two months of that
                                                                       ' rent.
                                                                       f.TxtLettableArea.Text = "1200"
                                                                       f.CmbRentedFlag.Text = "True"
                                                                       f.TxtRentPerSF.Text = "3.50"
                                                                       f.TxtGrossRent.Text = "4200"
                                                                       ' Fixed calendar dates are set straight on the
                                                                       ' DateTime of the date editors, bypassing typed text
                                                                       ' and its culture format.
                                                                       f.dtAgreementStartDate.DateTime = New Date(2026, 3, 1)
                                                                       f.TxtRentFreePeriod.Text = "1"
                                                                       f.TxtRentDeposit.Text = "8400"
                                                                       f.CmbRentDepositType.SetMyValue("CASH")
                                                                       f.TxtOtherDeposit.Text = "500"
                                                                       f.CmbTenant.SetMyValue("CUST01")
                                                                       f.dtLastBillingDate.DateTime = New Date(2026, 11, 1)
                                                                       f.dtLastPaymentDate.DateTime = New Date(2026, 11, 5)
                                                                       f.TxtNoOfPaymentMake.Text = "8"
                                                                       f.TxtNoOfPaymentFailed.Text = "0"
                                                                       f.TxtNoOfMonthOutstanding.Text = "0"
                                                                       f.BtnSave.PerformClick()
                                                                   End Sub)
                                      ' Pressing New opens the form and runs the step above. When
                                      ' it closes, the list shows the new code next to the sample
                                      ' parcel.
                                      PressTool(uc, "ToolStrip1", "BtnNew")
                                      Assert.Contains(code, ListedIn(uc.GridParcel, "qParcelCode"))
                                      Assert.Contains("PARCEL01", ListedIn(uc.GridParcel, "qParcelCode"))
                                      ' IndexOf gives the row index of PARCEL03 in list order.
                                      ' Focusing that row makes Edit open the sample parcel rather
                                      ' than the new one.
                                      uc.GridView.FocusedRowHandle = ListedIn(uc.GridParcel, "qParcelCode").IndexOf("PARCEL03")
                                      WhenShown(Of FormRProParcel)(Sub(f)
                                                                       ' The area shown when the form opens is read before
                                                                       ' it is overwritten, so the assertion below checks
                                                                       ' the stored value that was loaded.
                                                                       areaShown = f.TxtLettableArea.Text
                                                                       f.TxtLettableArea.Text = "1650"
                                                                       f.BtnSave.PerformClick()
                                                                   End Sub)
                                      PressTool(uc, "ToolStrip1", "BtnEdit")
                                  End Sub)
        ' Single() requires exactly one PARCEL03 row in the store.
        Dim edited As DataRow = AppServer.Store.Table("aaProParcelPdf").Select("qParcelCode = 'PARCEL03'").Single()
        Dim editedArea As String = Convert.ToString(edited("LettableArea"))
        ' The saved area is read first and the sample row is then put back to the value the form
        ' showed. This keeps the seeded parcel as it was for later tests, even when the assertions
        ' below fail.
        edited("LettableArea") = areaShown
        Assert.Equal("1500", areaShown)
        Assert.Equal("1650", editedArea)
        Assert.True(stillOpenWhenBlank)
        ' Exactly two messages are expected. The blank save adds none, and the new parcel and the
        ' edit add one each.
        Assert.Equal({MainMdl.MYLanguage.Str_SuccessfullySaved, MainMdl.MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
        ' The new parcel is found by its unique code. Its stock code PR001 shows the parcel was
        ' saved under the property chosen on the tab.
        Dim stored As DataRow = AppServer.Store.Table("aaProParcelPdf").Rows.Cast(Of DataRow).Single(Function(r) Convert.ToString(r("qParcelCode")) = code)
        Assert.Equal("PR001", Convert.ToString(stored("qStockCode")))
        Assert.Equal("4200", Convert.ToString(stored("GrossRent")))
    End Sub

    ' UNIT PRICING > Fund Pool List: the umbrella funds are listed; New opens the umbrella fund form,
    ' which refuses a fund whose currency differs from its pool fund's, and saves one that matches.
    <Fact>
    Public Sub UmbrellaFundIsAddedToAPoolOfItsCurrencyAndListed()
        SignIn()
        Dim uc As New UcBRILEBEXCuFundSdfList
        Dim stillOpenOnOtherCurrency As Boolean = False
        OpenTab(uc, "Umbrella Fund Pool List", Sub()
                                                   ' The umbrella fund list is already filled when the
                                                   ' tab opens; nothing is pressed before this check.
                                                   Assert.Contains("UF01", ListedIn(uc.GridUC1._Grid, "uFundCode"))
                                                   WhenShown(Of FormACuFundSdf)(Sub(f)
                                                                                    ' FUND04 is the pool. FUND03 is chosen first as the
                                                                                    ' umbrella fund, and its currency differs from the
                                                                                    ' pool's.
                                                                                    f.cmbPoolID.SetMyValue("FUND04")
                                                                                    f.cmbFundCode.SetMyValue("FUND03")
                                                                                    ' A Yes is queued for the save confirmation. The
                                                                                    ' refusal still follows, so the form stays visible.
                                                                                    Answers.Enqueue(DialogResult.Yes)
                                                                                    f.btnSave.PerformClick()
                                                                                    stillOpenOnOtherCurrency = f.Visible
                                                                                    ' FUND05 has a currency the pool accepts, so the
                                                                                    ' second save goes through and closes the form.
                                                                                    f.cmbFundCode.SetMyValue("FUND05")
                                                                                    Answers.Enqueue(DialogResult.Yes)
                                                                                    f.btnSave.PerformClick()
                                                                                End Sub)
                                                   uc.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                                                   Dim codes As List(Of String) = ListedIn(uc.GridUC1._Grid, "uFundCode")
                                                   Assert.Contains("FUND05", codes)
                                                   Assert.DoesNotContain("FUND03", codes)
                                                   ' ListedIn returns a column's values in row order,
                                                   ' so the FUND05 index taken from the code column
                                                   ' picks the same row's pool ID.
                                                   Assert.Equal("FUND04", ListedIn(uc.GridUC1._Grid, "qPoolID")(codes.IndexOf("FUND05")))
                                               End Sub)
        Assert.True(stillOpenOnOtherCurrency)
        ' Only the start of the refusal is matched, from the text up to the pool's currency code.
        Assert.Contains(Messages, Function(m) m.StartsWith("Umbrella Fund Currency must be the same as Pool Fund Currency - MYR"))
        Assert.Contains(MainMdl.MYLanguage.Str_NewUFundAdded, Messages)
    End Sub

    ' BOND > Cancel Transaction: Enquiry lists the bond purchases not yet uploaded; Confirm with none
    ' ticked is refused, a ticked one is cancelled (flagged AC on the server) and the list drops it.
    <Fact>
    Public Sub BondPurchaseIsCancelledAndLeavesTheList()
        SignIn()
        Dim uc As New UCRBTrnCancellation
        Dim before As List(Of String) = Nothing
        Dim after As List(Of String) = Nothing
        OpenTab(uc, "Bond Transactions Cancelation", Sub()
                                                         ' The first entry of the transaction type combo is
                                                         ' chosen. Enquiry then lists the purchases not yet
                                                         ' uploaded.
                                                         uc.CmbTranType.SelectedIndex = 0
                                                         uc.btnEnquiry.PerformClick()
                                                         before = ListedIn(uc.gcBond, "qBndTrnID")
                                                         ' Pressing Confirm with nothing ticked must give the
                                                         ' no-selection message first. The assertion below
                                                         ' checks the two messages in that order.
                                                         uc.btnCancelTrn.PerformClick()
                                                         ' Ticks the Selection cell of the BNDC01 row, found
                                                         ' by its index in the list read just before.
                                                         uc.gcBondView.SetRowCellValue(before.IndexOf("BNDC01"), "Selection", True)
                                                         uc.btnCancelTrn.PerformClick()
                                                         after = ListedIn(uc.gcBond, "qBndTrnID")
                                                     End Sub)
        Assert.Contains("BNDC01", before)
        Assert.Contains("BNDC02", before)
        Assert.DoesNotContain("BNDC03", before)
        Assert.DoesNotContain("BNDC04", before)
        ' Exactly two messages in order: the refused confirm, then the successful cancel. The
        ' cancel asked for no confirmation that lands in Messages.
        Assert.Equal(New String() {MainMdl.MYLanguage.Str_NoSelectionContent, MainMdl.MYLanguage.Str_CancelSuccessfulContent}, Messages.ToArray())
        Assert.DoesNotContain("BNDC01", after)
        Assert.Contains("BNDC02", after)
        ' The cancelled purchase is not removed from the store. Its Uploaded column is set to AC,
        ' which keeps it out of the Enquiry list.
        Assert.Equal("AC", Convert.ToString(AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = 'BNDC01'")(0)("Uploaded")))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Journal SDF: a journal group lists its journal codes; a code
    ' changed in the grid is saved, and listing the group again shows it (the other group is untouched).
    <Fact>
    Public Sub UnitPricingJournalCodeIsChangedAndListedAgain()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim accrualItems As List(Of String) = Nothing
        Dim listedAgain As DataTable = Nothing
        Dim clearedAfterSave As Boolean = False
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                ' The journal form opens from a button on the tab,
                                                ' so its whole step runs inside OnDialog. An
                                                ' assertion failing there is then reported by
                                                ' ThrowDialogFailure.
                                                OnDialog(Of FormUnitPricingJournalSdf)(Sub(f)
                                                                                            ' The group is chosen by finding ACR among the
                                                                                            ' combo's items, so the step does not depend on the
                                                                                            ' order of the items.
                                                                                            f.cmbJournalGrp.SelectedIndex = f.cmbJournalGrp.Properties.Items.IndexOf("ACR")
                                                                                            accrualItems = ListedIn(f.gcUPJournal, "Items")
                                                                                            Dim row As Integer = accrualItems.IndexOf("MngFee")
                                                                                            ' Sets the debit GL code of the MngFee row. The row
                                                                                            ' index comes from the Items column, which lists the
                                                                                            ' group's journal codes in row order.
                                                                                            f.gvUPJournal.SetRowCellValue(row, "DebitGLCode", "612500")
                                                                                            f.BtnSave.PerformClick()
                                                                                            ' A save clears the grid's data source. The group is
                                                                                            ' therefore selected again below to list it afresh
                                                                                            ' from the server.
                                                                                            clearedAfterSave = f.gcUPJournal.DataSource Is Nothing
                                                                                            f.cmbJournalGrp.SelectedIndex = f.cmbJournalGrp.Properties.Items.IndexOf("ACR")
                                                                                            ' Kept as a DataTable so that rows can be picked by
                                                                                            ' item name after the form closes.
                                                                                            listedAgain = CType(f.gcUPJournal.DataSource, DataTable)
                                                                                        End Sub)
                                                uc.btnUPJournalSDF.PerformClick()
                                            End Sub)
        ' Rethrows a failure inside the journal form before the assertions run, so the real error
        ' is reported rather than a null list.
        ThrowDialogFailure()
        Assert.True(accrualItems IsNot Nothing, "The journal form was not shown: " & String.Join(" | ", Messages))
        Assert.Contains("MngFee", accrualItems)
        Assert.Contains("TrusteeFee", accrualItems)
        ' The ACR group holds exactly these two codes.
        Assert.Equal(2, accrualItems.Count)
        Assert.True(clearedAfterSave)
        ' Exactly one message, the done text with "!" added, so the save asked no question that
        ' lands in Messages.
        Assert.Equal(MainMdl.MYLanguage.Str_Done & "!", Assert.Single(Messages))
        Assert.Equal("612500", CStr(listedAgain.Select("Items = 'MngFee'")(0)("DebitGLCode")))
        Assert.Equal("611000", CStr(listedAgain.Select("Items = 'TrusteeFee'")(0)("DebitGLCode")))
        ' The same item in the PMT group keeps its original code, so the save wrote only rows of
        ' the ACR group.
        Assert.Equal("220000", CStr(AppServer.Store.Table("BoAAAUPricingJournalSdf").Select("JournalGrp = 'PMT' AND Items = 'MngFee'")(0)("DebitGLCode")))
    End Sub

    ' CASH > Cash Flow Management: Load lists the cash flows of the chosen currency; Save with none
    ' ticked is refused, a ticked flow's settlement leg flag is saved and the reloaded list shows it.
    <Fact>
    Public Sub CashFlowSettlementLegIsSavedAndListedAgain()
        SignIn()
        Dim uc As New UCRCCashFlowManagement
        Dim cashIds As List(Of String) = Nothing
        Dim reloaded As DataTable = Nothing
        OpenTab(uc, "Cash Flow Management", Sub()
                                                ' Load All lists only the cash flows of the chosen
                                                ' currency, SGD. CFM003 is outside that list.
                                                uc.cmbCurrency.SetMyValue("SGD")
                                                uc.btnLoadAll.PerformClick()
                                                cashIds = ListedIn(uc.grdTrn, "qCshID")
                                                Answers.Enqueue(DialogResult.Yes)
                                                ' Save with no row ticked is refused with the
                                                ' no-record message.
                                                uc.btnSave.PerformClick()
                                                Dim row As Integer = cashIds.IndexOf("CFM002")
                                                uc.grdCashFlowTrn.SetRowCellValue(row, "Selection", True)
                                                ' The row must be ticked in Selection and have its
                                                ' flag changed. Only ticked rows are saved, and the
                                                ' reloaded list shows the new value.
                                                uc.grdCashFlowTrn.SetRowCellValue(row, "SettlementLegFlag", "1")
                                                Answers.Enqueue(DialogResult.Yes)
                                                uc.btnSave.PerformClick()
                                                reloaded = CType(uc.grdTrn.DataSource, DataTable)
                                            End Sub)
        Assert.Contains("CFM001", cashIds)
        Assert.Contains("CFM002", cashIds)
        Assert.DoesNotContain("CFM003", cashIds)
        Assert.Contains(MainMdl.MYLanguage.Str_NoRecordSelected, Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_RecordSaved, Messages)
        ' The reloaded table shows CFM002 flagged "1" while CFM001 stays "0". The store row
        ' agrees, so the flag was saved, not just edited in the grid.
        Assert.Equal("1", CStr(reloaded.Select("qCshID = 'CFM002'")(0)("SettlementLegFlag")))
        Assert.Equal("0", CStr(reloaded.Select("qCshID = 'CFM001'")(0)("SettlementLegFlag")))
        Assert.Equal("1", Convert.ToString(AppServer.Store.Table("aaAAACashFlowTrn").Select("qCshID = 'CFM002'")(0)("SettlementLegFlag")))
    End Sub

    ' CASH > Non-Omnibus Placement > Buffer Setting: the funds' cash buffers are listed; New opens the
    ' buffer form, which keeps a buffer with no amounts unsaved, saves a filled one and the list shows it.
    <Fact>
    Public Sub CashBufferIsAddedAndListed()
        SignIn()
        Dim uc As New UcRCBoCashPlacement()
        Dim funds As List(Of String) = Nothing
        Dim afterSave As DataTable = Nothing
        Dim stillOpenWhenBlank As Boolean = False
        OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                 ' The buffer list is itself a dialog, and the
                                                 ' editing form opens from it. WhenShown is therefore
                                                 ' nested inside the OnDialog step.
                                                 OnDialog(Of FormBufferSetting)(Sub(list)
                                                                                    ' The GridUC inside the list form is found by its
                                                                                    ' control name, then its inner grid is read.
                                                                                    Dim grid As GridUC = Find(Of GridUC)(list, "GridUC1")
                                                                                    funds = ListedIn(grid._Grid, "qFundCode")
                                                                                    WhenShown(Of FormBufferEditing)(Sub(f)
                                                                                                                        ' FUND02 has no buffer in the list yet, so this
                                                                                                                        ' makes a new one. Saving with no amounts must keep
                                                                                                                        ' the form open.
                                                                                                                        f.txtExtCode.SetMyValue("FUND02")
                                                                                                                        f.BtnSave.PerformClick()
                                                                                                                        stillOpenWhenBlank = f.Visible
                                                                                                                        ' txtStockCode carries the buffer percentage and
                                                                                                                        ' txtSource the absolute amount, as the assertions
                                                                                                                        ' on BufferPercentage and BufferAbsolute show.
                                                                                                                        f.txtStockCode.Text = "5"
                                                                                                                        f.txtSource.Text = "100000"
                                                                                                                        f.BtnSave.PerformClick()
                                                                                                                    End Sub)
                                                                                    ' Pressing New on the list's toolbar opens the
                                                                                    ' editing form and runs the step above. The list's
                                                                                    ' table is read after it closes.
                                                                                    grid._ToolBar.Items("BtnNew1").PerformClick()
                                                                                    afterSave = CType(grid._Grid.DataSource, DataTable)
                                                                                End Sub)
                                                 uc.btnBufferSetting.PerformClick()
                                             End Sub)
        ThrowDialogFailure()
        Assert.Contains("FUND01", funds)
        Assert.DoesNotContain("FUND02", funds)
        Assert.True(stillOpenWhenBlank)
        Assert.Contains(MainMdl.MYLanguage.Str_SuccessfullySaved, Messages)
        ' The new buffer is checked in the reloaded list, not in the store: 5 as the percentage
        ' and 100000 as the absolute amount.
        Assert.Equal("5", CStr(afterSave.Select("qFundCode = 'FUND02'")(0)("BufferPercentage")))
        Assert.Equal("100000", CStr(afterSave.Select("qFundCode = 'FUND02'")(0)("BufferAbsolute")))
    End Sub

    ' CASH > Non-Omnibus Placement, Settlement: the placements of the currency maturing are listed (not
    ' those of another currency), a placement saved in Cash Deal Entry maturing that day among them; three
    ' are settled, one with its interest adjusted (confirmed), the adjusted income is stored and Load All
    ' lists the three as settled. The deal's remarks edited in Cash Deal Entry (Edit, Update), Load All
    ' still lists it as settled, and Settlement with it ticked settles nothing more.
    <Fact>
    Public Sub MaturingPlacementsAreSettledAndListedAsSettled()
        SignIn()
        Dim uc As New UcRCBoCashPlacement()
        Dim maturing As List(Of String) = Nothing
        Dim reloaded As DataTable = Nothing, afterEdit As DataTable = Nothing, settling As String() = Nothing, updating As String() = Nothing
        Dim dealEntry As New UCRCBoCashDealEntry, again As New UcRCBoCashPlacement
        ' Six hex characters of a new Guid give a placement ID unlikely to clash with stored rows
        ' or earlier runs.
        Dim dealt As String = "PLD" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Inserts an FP placement of FUND01 in MYR straight into the store. It was traded 16 days
        ' before the business date and matures on it, so it is listed as maturing. The Finally
        ' block below deletes it whether or not the test passes.
        AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", dealt, "qTrnCode", "FP", "qFundCode", "FUND01", "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5", "SettCurrency", "MYR", "qBankAccNo", "BANKAC01",
                               "TradeDate", AppServer.Calendar.BizDate(0, 0).AddDays(-16), "MaturityDate", AppServer.Calendar.BizDate(0, 0), "TranYTM", 0.03, "UnitFaceValue", 200000, "Interest", 0, "CshTrnAccruedValuation", 0, "CustodianCode", "CUST01")
        Try
            WhileSamplePlacementsMatureToday(Sub() OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                     uc.CmbCurrency.SetMyValue("MYR")
                                                     Press(uc, "btnLoadAll")
                                                     maturing = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                     ' Finds the first grid row whose qEventTrxID equals
                                                     ' the given ID. First throws if the ID is not
                                                     ' listed, which fails the test at that point.
                                                     Dim rowOf = Function(id As String) Enumerable.Range(0, uc.GridView1.RowCount).First(Function(i) CStr(uc.GridView1.GetRowCellValue(i, "qEventTrxID")) = id)
                                                     uc.GridView1.SetRowCellValue(rowOf("PLSNO01"), "Selection", True)
                                                     ' An income adjustment of 150 on PLSNO01 makes the
                                                     ' settlement ask for confirmation of that placement.
                                                     ' That adjustment is the one counted as interest
                                                     ' adjusted.
                                                     uc.GridView1.SetRowCellValue(rowOf("PLSNO01"), "TranIncomeAdj", 150)
                                                     uc.GridView1.SetRowCellValue(rowOf("PLSNO02"), "Selection", True)
                                                     uc.GridView1.SetRowCellValue(rowOf(dealt), "Selection", True)
                                                     ' The one Yes answers the adjusted placement's
                                                     ' confirmation. The other two ticked rows settle
                                                     ' without being asked.
                                                     Answers.Enqueue(DialogResult.Yes)
                                                     Press(uc, "btnSettlement")
                                                     ' Loading again after settling reads the placements
                                                     ' from the server, so the Settled flags asserted
                                                     ' below are stored values.
                                                     Press(uc, "btnLoadAll")
                                                     reloaded = CType(uc.grdCshTrn.DataSource, DataTable)
                                                 End Sub))
            ' The messages up to here are kept before the deal entry tab adds its own.
            settling = Messages.ToArray()
            OpenTab(dealEntry, "Placement Entry", Sub()
                                                      OnDialog(Of FormRPCashTranListing)(Sub(f)
                                                                                             ' The listing form is filtered by the inserted
                                                                                             ' deal's trade date and fund, so the deal can be
                                                                                             ' found in it by ID.
                                                                                             Find(Of DateEdit)(f, "dtTradeDate").DateTime = AppServer.Calendar.BizDate(0, 0).AddDays(-16)
                                                                                             Find(Of LookUpEdit)(f, "cmbFundCode").EditValue = "FUND01"
                                                                                             Press(f, "btnList")
                                                                                             Dim view As GridView = ViewOf(f, "gcCshTrn")
                                                                                             view.FocusedRowHandle = ShownIn(view, "qEventTrxID").IndexOf(dealt)
                                                                                             ' The deal is focused and selected, so the listing's
                                                                                             ' Edit loads it into the deal entry tab.
                                                                                             view.SelectRow(view.FocusedRowHandle)
                                                                                             Press(f, "btnEdit")
                                                                                         End Sub)
                                                      ' After the listing loads the deal, Edit on the
                                                      ' entry tab unlocks its fields for change.
                                                      Press(dealEntry, "btnEdit")
                                                      Find(Of RichTextBox)(dealEntry, "rtbRemarks").Text = "Remarks edited"
                                                      Answers.Enqueue(DialogResult.Yes)
                                                      Press(dealEntry, "btnSave")
                                                  End Sub)
            updating = Messages.ToArray()
            OpenTab(again, "Non-Omnibus Placement", Sub()
                                                        again.CmbCurrency.SetMyValue("MYR")
                                                        Press(again, "btnLoadAll")
                                                        ' A copy is taken so the table keeps the state right
                                                        ' after Load All, whatever the later Settlement
                                                        ' press does to the grid's table.
                                                        afterEdit = CType(again.grdCshTrn.DataSource, DataTable).Copy()
                                                        ' The already settled deal is ticked again, and
                                                        ' Settlement must report no further settled
                                                        ' placements.
                                                        again.GridView1.SetRowCellValue(ShownIn(again.GridView1, "qEventTrxID").IndexOf(dealt), "Selection", True)
                                                        Press(again, "btnSettlement")
                                                    End Sub)
        Finally
            ' Runs even when a step fails, so the inserted placement never stays in the store for
            ' other tests.
            AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", dealt)
        End Try
        ThrowDialogFailure()
        Assert.Contains("PLSNO01", maturing)
        Assert.Contains("PLSNO02", maturing)
        Assert.DoesNotContain("PLSNO03", maturing)
        ' The confirmation quotes PLSNO01 and an amount of 1000150, which includes the 150
        ' adjustment. It is formatted with "N" under the current culture, so the expected text is
        ' built the same way.
        Assert.Contains(MainMdl.MYLanguage.Str_MsgConfirmSettle & "PLSNO01, Amount : " & 1000150.0.ToString("N"), settling)
        ' Three placements were ticked and all three were settled. Only the one with an adjustment
        ' counts toward the interest-adjusted total.
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "3" & MainMdl.MYLanguage.Str_MsgSettledSuccessful, settling)
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "1" & MainMdl.MYLanguage.Str_MsgInterestAdjustSuccessful, settling)
        Assert.True(CBool(reloaded.Select("qEventTrxID = 'PLSNO01'")(0)("Settled")))
        Assert.True(CBool(reloaded.Select("qEventTrxID = 'PLSNO02'")(0)("Settled")))
        Assert.True(CBool(reloaded.Select("qEventTrxID = '" & dealt & "'")(0)("Settled")))
        Assert.Contains(MainMdl.MYLanguage.Str_RecordSaved, updating)
        Assert.True(CBool(afterEdit.Select("qEventTrxID = '" & dealt & "'")(0)("Settled")))
        ' The messages collected after the last tab hold no settled-successful line, so ticking
        ' the settled deal settled nothing.
        Assert.DoesNotContain(Messages, Function(m) m.EndsWith(MainMdl.MYLanguage.Str_MsgSettledSuccessful))
        Dim income As DataRow = AppServer.Store.Table("BoAAAPositionTrn").Select("qEventTrxID = 'PLSNO01'").Single()
        ' The 150 adjustment is stored as income of -150. The net proceeds of 1000150 match the
        ' amount quoted in the confirmation.
        Assert.Equal(-150D, CDec(income("TranIncome")))
        Assert.Equal(1000150D, CDec(income("SCNetProceed")))
    End Sub

    ' CASH > Non-Omnibus Placement > Email Slip: the form opens on ALLFUNDS, which lists nothing and has
    ' "No data to send."; a fund group lists its funds' placements; the server refuses a recipient that is
    ' no e-mail address (the form shows why and stays open), then mails the slip to a good one: an .eml
    ' with the placements in the server's Outbox, and "Sent!".
    <Fact>
    Public Sub PlacementSlipOfAFundGroupIsMailed()
        SignIn()
        ' The slip is written as an .eml file to an Outbox folder under the temp path. The folder
        ' is created if missing so that GetFiles below cannot throw.
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath(), "AppServerFiles", "Outbox")
        IO.Directory.CreateDirectory(outbox)
        ' The mails present before the test are listed, so only the one written here is counted
        ' and read.
        Dim before As String() = IO.Directory.GetFiles(outbox, "*.eml")
        Dim uc As New UcRCBoCashPlacement()
        Dim slipIds As List(Of String) = Nothing
        ' -1 marks that the step never reached the count. A real count is 0 or more.
        Dim mailsAfterRefusal As Integer = -1
        Dim refusal As String = Nothing
        OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                 OnDialog(Of FormEmailPlacementSlip)(Sub(f)
                                                                                         ' Confirm is pressed on the form's starting
                                                                                         ' selection, which lists nothing, and must report
                                                                                         ' there is no data to send.
                                                                                         f.btnConfirm.PerformClick()
                                                                                         f.cmbFundGrpCode.SetMyValue("SLIPGRP")
                                                                                         slipIds = ListedIn(f.GridControl1, "qCshTrnID")
                                                                                         f.txtSubject.Text = "Placement slip SLIPGRP"
                                                                                         ' A recipient that is not an e-mail address. The
                                                                                         ' server refuses it, so no mail is written and the
                                                                                         ' form stays open for the next try.
                                                                                         f.txtSendTo.Text = "treasury desk"
                                                                                         f.txtCC.Text = "dealer@fund.example"
                                                                                         f.txtLine1.Text = "Dear Sir/Madam,"
                                                                                         f.txtLine2.Text = "Please find today's placements below."
                                                                                         Answers.Enqueue(DialogResult.Yes)
                                                                                         f.btnConfirm.PerformClick()
                                                                                         ' The mails are counted right after the refusal. An
                                                                                         ' equal count before and after shows the refused
                                                                                         ' send wrote nothing.
                                                                                         mailsAfterRefusal = IO.Directory.GetFiles(outbox, "*.eml").Length
                                                                                         ' The last message is the refusal reason, which must
                                                                                         ' mention an e-mail address.
                                                                                         refusal = Messages.LastOrDefault()
                                                                                         f.txtSendTo.Text = "treasury@bank.example"
                                                                                         Answers.Enqueue(DialogResult.Yes)
                                                                                         f.btnConfirm.PerformClick()
                                                                                     End Sub)
                                                 uc.btnEmailPlacementSlip.PerformClick()
                                             End Sub)
        ThrowDialogFailure()
        Assert.Contains("No data to send.", Messages)
        Assert.Equal(New List(Of String) From {"SLIP01", "SLIP02"}, slipIds.OrderBy(Function(id) id).ToList())
        Assert.Equal(before.Length, mailsAfterRefusal)
        Assert.Contains("e-mail address", refusal)
        Assert.Contains("Sent!", Messages)
        ' Except(before) leaves only the files written during this test. Single requires exactly
        ' one mail, from the second confirm.
        Dim written As String = Assert.Single(IO.Directory.GetFiles(outbox, "*.eml").Except(before))
        Dim mail As String = IO.File.ReadAllText(written)
        Assert.Contains("To: treasury@bank.example", mail)
        Assert.Contains("Placement slip SLIPGRP", mail)
        ' The placement amounts appear in the mail with thousand separators and two decimals.
        Assert.Contains("250,000.00", mail)
        Assert.Contains("125,000.00", mail)
        ' The mail names an attachment built from the fund group code.
        Assert.Contains("PlacementSlip_SLIPGRP.xlsx", mail)
    End Sub

    ' PORTFOLIO > Yield Curve: Search needs a benchmark; a date with no curve gives a first tenor row,
    ' whose yield is saved, and searching the date again lists it (the other dates are not listed).
    <Fact>
    Public Sub YieldCurveOfANewDateIsSavedAndListedAgain()
        SignIn()
        ' A random date up to 3000 days after the base makes it likely that no curve is stored for
        ' it. A date already used by an earlier run would list its saved rows instead of one new
        ' tenor row.
        Dim valueDate As Date = New Date(2031, 1, 1).AddDays(New Random().Next(0, 3000))
        Dim frmYC As New FormYieldCurve
        Dim rowsWithoutBenchmark As Integer = -1
        Dim listedAgain As DataTable = Nothing
        OpenDialog(frmYC, Sub()
                              ' With no benchmark, Search lists nothing: the row count read next
                              ' is expected to be 0.
                              frmYC.CmbBenchmarkCode.SetMyValue("")
                              frmYC.BtnSearch.PerformClick()
                              rowsWithoutBenchmark = frmYC.gcYieldView.RowCount
                              frmYC.CmbBenchmarkCode.SetMyValue("BENCHM01")
                              frmYC.dtpStartDate.DateTime = valueDate
                              frmYC.dtpEndDate.DateTime = valueDate
                              frmYC.BtnSearch.PerformClick()
                              ' A date with no stored curve gives one starting row, with a tenor
                              ' of 1 year.
                              Assert.Equal(1, frmYC.gcYieldView.RowCount)
                              frmYC.gcYieldView.SetRowCellValue(0, "Yield", 3.25)
                              Answers.Enqueue(DialogResult.Yes)
                              frmYC.BtnSave.PerformClick()
                              ' The benchmark and both dates are set again, so the second search
                              ' repeats the query of the first one whatever the save left in these
                              ' fields.
                              frmYC.CmbBenchmarkCode.SetMyValue("BENCHM01")
                              frmYC.dtpStartDate.DateTime = valueDate
                              frmYC.dtpEndDate.DateTime = valueDate
                              frmYC.BtnSearch.PerformClick()
                              listedAgain = CType(frmYC.gcYield.DataSource, DataTable)
                          End Sub)
        Assert.Equal(0, rowsWithoutBenchmark)
        Assert.Contains(MainMdl.MYLanguage.Str_ScriptListSaved, Messages)
        Dim row As DataRow = Assert.Single(listedAgain.Rows.Cast(Of DataRow))
        Assert.Equal(valueDate, CDate(row("ValueDate")))
        Assert.Equal(1.0, CDbl(row("TenorYr")))
        ' Yields are doubles, so the check allows six decimal places of precision.
        Assert.Equal(3.25, CDbl(row("Yield")), 6)
    End Sub

    ' PORTFOLIO > Transaction Approval (the sample company approves its transactions, one tier), manual
    ' journals: the pending journals of the date are listed; one keyed in by the approver is refused,
    ' another is approved (on the server) and leaves the pending list. The bond and equity deals listed
    ' are those traded on the date; a bond deal approved leaves the list. The cash deals and the UTF orders
    ' traded on a date are listed by their class, those approved already shown approved; the fund expense
    ' payments of a date waiting to be uploaded or cancelled, by theirs.
    <Fact>
    Public Sub ManualJournalIsApprovedAndLeavesThePendingList()
        SignIn()
        Dim uc As New UcRPTranApproval
        Dim pending As New List(Of String)
        Dim pendingAfter As New List(Of String)
        Dim cashDeals As List(Of String) = Nothing, utfDeals As List(Of String) = Nothing
        Dim januaryJournals As List(Of String) = Nothing, equityDeals As List(Of String) = Nothing
        Dim bondDeals As New List(Of String), bondDealsAfter As New List(Of String)
        Dim januaryUtf As List(Of String) = Nothing, januaryUtfApproved As Boolean = False, januaryMessages As String() = Nothing
        Dim expenses As List(Of String) = Nothing
        ' Reads DealID from each row of the grid view in its current order. It is called again
        ' after each change to see the list as it stands.
        Dim Shown = Function() Enumerable.Range(0, uc.GridViewTran.RowCount).Select(Function(i) CStr(uc.GridViewTran.GetRowCellValue(i, "DealID"))).ToList()
        OpenTab(uc, "Transaction Approval", Sub()
                                                uc.DtBizDate.DateTime = New Date(2026, 12, 21)
                                                ' Item 6 of the class combo lists manual journals.
                                                ' Setting the date and class refreshes the list,
                                                ' with no search button pressed.
                                                uc.CmbCAClass.SelectedIndex = 6
                                                For i As Integer = 0 To uc.GridViewTran.RowCount - 1
                                                    pending.Add(CStr(uc.GridViewTran.GetRowCellValue(i, "DealID")))
                                                Next
                                                ' Each journal appears twice in the pending list.
                                                ' IndexOf takes the first row of JVH14A, which is
                                                ' enough to approve or refuse the whole journal.
                                                Dim own As Integer = pending.IndexOf("JVH14A")
                                                uc.GridViewTran.FocusedRowHandle = own
                                                uc.GridViewTran.SelectRow(own)
                                                ' JVH14A was keyed in by the signed-in approver.
                                                ' Approving it is refused before any confirmation,
                                                ' so no answer is queued.
                                                uc.BtnApprove.PerformClick()
                                                ' The refused row is unselected. Otherwise it would
                                                ' be sent along with JVH14B on the next approval.
                                                uc.GridViewTran.UnselectRow(own)
                                                Dim other As Integer = pending.IndexOf("JVH14B")
                                                uc.GridViewTran.FocusedRowHandle = other
                                                uc.GridViewTran.SelectRow(other)
                                                ' The queued Yes answers the approval's confirmation
                                                ' for JVH14B.
                                                Answers.Enqueue(DialogResult.Yes)
                                                uc.BtnApprove.PerformClick()
                                                For i As Integer = 0 To uc.GridViewTran.RowCount - 1
                                                    pendingAfter.Add(CStr(uc.GridViewTran.GetRowCellValue(i, "DealID")))
                                                Next
                                                ' The cash deals traded on the date (class CSH), the journals of that date.
                                                uc.DtBizDate.DateTime = New Date(2026, 1, 2)
                                                uc.CmbCAClass.SelectedIndex = 1
                                                cashDeals = ListedIn(uc.GridTran, "DealID")
                                                uc.CmbCAClass.SelectedIndex = 6
                                                januaryJournals = Shown()
                                                ' The equity deals traded on 1 Dec 2026 (class EQT).
                                                uc.DtBizDate.DateTime = New Date(2026, 12, 1)
                                                uc.CmbCAClass.SelectedIndex = 2
                                                equityDeals = ListedIn(uc.GridTran, "DealID")
                                                ' The bond deals traded on 14 Dec 2026 (class BND); BNDC02 is approved.
                                                uc.DtBizDate.DateTime = New Date(2026, 12, 14)
                                                uc.CmbCAClass.SelectedIndex = 0
                                                bondDeals = Shown()
                                                Dim bond As Integer = bondDeals.IndexOf("BNDC02")
                                                uc.GridViewTran.FocusedRowHandle = bond
                                                uc.GridViewTran.SelectRow(bond)
                                                Answers.Enqueue(DialogResult.Yes)
                                                uc.BtnApprove.PerformClick()
                                                bondDealsAfter = Shown()
                                                ' The UTF orders traded on 18 Nov 2026 (class UTF).
                                                uc.DtBizDate.DateTime = New Date(2026, 11, 18)
                                                uc.CmbCAClass.SelectedIndex = 3
                                                utfDeals = ListedIn(uc.GridTran, "DealID")
                                                ' And on 2 Jan 2026, the day campaign CAMPAI01 runs: UTF260102001, approved already.
                                                Dim seen As Integer = Messages.Count
                                                uc.DtBizDate.DateTime = New Date(2026, 1, 2)
                                                januaryUtf = ListedIn(uc.GridTran, "DealID")
                                                ' The Approved cell is read at the row where the
                                                ' order stands in the list just taken.
                                                januaryUtfApproved = CBool(uc.GridViewTran.GetRowCellValue(januaryUtf.IndexOf("UTF260102001"), "Approved"))
                                                januaryMessages = Messages.Skip(seen).ToArray()
                                                ' The fund expense payments of 18 Dec 2026 waiting for approval (class FUND EXPENSES).
                                                uc.DtBizDate.DateTime = New Date(2026, 12, 18)
                                                uc.CmbCAClass.SelectedIndex = 7
                                                ' Pairs each expense's DealID with its AppStatus as
                                                ' "id|status". Shown() is read again for each ID,
                                                ' and IndexOf gives that ID's row.
                                                expenses = Shown().Select(Function(d) d & "|" & CStr(uc.GridViewTran.GetRowCellValue(Shown().IndexOf(d), "AppStatus"))).ToList()
                                            End Sub)
        ' Sorted, because the order of the pending rows is not fixed. Two rows per journal give
        ' four IDs.
        Assert.Equal(New String() {"JVH14A", "JVH14A", "JVH14B", "JVH14B"}, pending.OrderBy(Function(j) j).ToArray())
        Assert.Contains("Dealer ID must be different with Approver ID", Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_SuccessfullySaved, Messages)
        ' Only the refused journal's two rows are left pending.
        Assert.Equal(New String() {"JVH14A", "JVH14A"}, pendingAfter.ToArray())
        Assert.Equal({"CSHTRN01"}, cashDeals)
        Assert.Equal({"JV00000101"}, januaryJournals)
        Assert.Contains("J39STK01", equityDeals)
        Assert.DoesNotContain("STK00006881", equityDeals)
        Assert.Contains("BNDC02", bondDeals)
        Assert.DoesNotContain("BNDTRN01", bondDeals)
        Assert.DoesNotContain("J39BNDTRN01", bondDeals)
        ' The bond list after the approval equals the earlier one without BNDC02, in the same
        ' order. The approval removed that one deal and nothing else.
        Assert.Equal(bondDeals.Where(Function(d) d <> "BNDC02"), bondDealsAfter)
        Dim approval As DataRow = AppServer.Store.Table("FoAAAApprovalTrn").Select("qEventTrxID = 'BNDC02'").Single()
        ' The approval row records the asset class and approver, joined with "|" to be checked in
        ' one assertion.
        Assert.Equal("BND|admin", CStr(approval("ComplianceAssetClass")) & "|" & CStr(approval("ApprovedBy")))
        Assert.Equal({"UTFM5T1", "UTFM5T2"}, utfDeals.OrderBy(Function(d) d).ToArray())
        Assert.Empty(januaryMessages)
        Assert.Contains("UTF260102001", januaryUtf)
        Assert.True(januaryUtfApproved)
        Assert.Equal({"EXPE61001|Pending Upload", "EXPE61002|Pending Cancel"}, expenses.OrderBy(Function(d) d).ToArray())
        Dim journals As DataRow() = AppServer.Store.Table("BoAAAManualJournalTrn").Select("JournalID IN ('JVH14A', 'JVH14B')")
        ' Every stored row of the two journals is checked: JVH14B must be A, approved, and JVH14A
        ' must still be P.
        Assert.All(journals, Sub(r) Assert.Equal(If(CStr(r("JournalID")) = "JVH14B", "A", "P"), CStr(r("ApprovalStatus"))))
    End Sub

    ' PORTFOLIO > Transaction Approval > Delegate: the user's delegations are listed; a new one is
    ' offered the approval limit of its class and company and refuses an amount above it; once saved
    ' it is listed, and one deleted is reversed on the server and leaves the list. Approved
    ' Transactions lists the user's approvals of the date not reversed; one reversed leaves it.
    <Fact>
    Public Sub DelegatedLimitIsCappedSavedListedAndReversedAndAnApprovalReversed()
        SignIn()
        Dim uc As New UcRPTranApproval
        Dim before As List(Of String) = Nothing, afterNew As List(Of String) = Nothing, afterDelete As List(Of String) = Nothing
        Dim offered As String = Nothing, capped As String = Nothing, newID As String = Nothing
        Dim approvals As List(Of String) = Nothing, approvalsAfter As List(Of String) = Nothing
        ' Reads qApprovalID from each row of the given view, in row order.
        Dim ListedIDs = Function(view As GridView) Enumerable.Range(0, view.RowCount).Select(Function(i) CStr(view.GetRowCellValue(i, "qApprovalID"))).ToList()
        ' A company that approves its transactions within limits (the sample company has no limits).
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "TranApprovalLimit", "S_Value", "True")
        Try
            OpenTab(uc, "Transaction Approval", Sub()
                                                    ' The list of delegations opens from the Delegate
                                                    ' button. The delegation form opens in turn from its
                                                    ' New button, so the two steps are nested.
                                                    WhenShown(Of FormLimitDelegateLimitList)(
                                                        Sub(list)
                                                            before = ListedIn(list.GridList, "qDELID")
                                                            WhenShown(Of FormLimitDelegateLimit)(
                                                                Sub(d)
                                                                    d.CmbUser.SetMyValue("newuser")
                                                                    d.CmbCompany.SetMyValue("FDR")
                                                                    ' Choosing user, company and class fills the limit
                                                                    ' field with the approval limit for that class and
                                                                    ' company, read here as the offered value.
                                                                    d.CmbCAClass.EditValue = "MMO"
                                                                    offered = d.TxtLimit.Text
                                                                    ' An amount of 900000 is above the offered 800000.
                                                                    ' The form reports it and puts the limit back to
                                                                    ' 800000, which is read as the capped value.
                                                                    d.TxtLimit.EditValue = "900000"
                                                                    capped = d.TxtLimit.Text
                                                                    ' 250000 is within the limit, so this amount is
                                                                    ' saved after the confirmation.
                                                                    d.TxtLimit.EditValue = "250000"
                                                                    Answers.Enqueue(DialogResult.Yes)
                                                                    d.BtnSave.PerformClick()
                                                                End Sub)
                                                            list.BtnNew.PerformClick()
                                                            afterNew = ListedIn(list.GridList, "qDELID")
                                                            ' Except(before).Single requires exactly one new
                                                            ' delegation in the list after the save.
                                                            newID = afterNew.Except(before).Single()
                                                            list.GridViewList.FocusedRowHandle = afterNew.IndexOf(newID)
                                                            Answers.Enqueue(DialogResult.Yes)
                                                            ' Deleting the new delegation sets its ReversalFlag
                                                            ' in the store rather than removing the row, so the
                                                            ' row can still be read below.
                                                            list.BtnDelete.PerformClick()
                                                            afterDelete = ListedIn(list.GridList, "qDELID")
                                                        End Sub)
                                                    uc.BtnDelegate.PerformClick()
                                                    ' The date is set before the approved-transactions
                                                    ' list opens, so the list shows that date's
                                                    ' approvals.
                                                    uc.DtBizDate.DateTime = New Date(2026, 3, 16)
                                                    WhenShown(Of FormRPTranApprovedTranList)(
                                                        Sub(approved)
                                                            approvals = ListedIDs(approved.GridViewTran)
                                                            ' Row 0 is the only approval listed for the date,
                                                            ' APR90000001.
                                                            approved.GridViewTran.FocusedRowHandle = 0
                                                            Answers.Enqueue(DialogResult.Yes)
                                                            ' The reversal button sits inside a grid cell
                                                            ' editor, which has no public click. Its non-public
                                                            ' RaiseButtonClick is invoked through reflection
                                                            ' with the editor's first button, as a real press
                                                            ' would raise it.
                                                            GetType(Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(approved.GridBtnAction, New Object() {approved.GridBtnAction, New Controls.ButtonPressedEventArgs(approved.GridBtnAction.Buttons(0))})
                                                            approvalsAfter = ListedIDs(approved.GridViewTran)
                                                        End Sub)
                                                    uc.BtnApprovedTran.PerformClick()
                                                End Sub)
        Finally
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "TranApprovalLimit", "S_Value", "False")
        End Try
        Assert.Contains("DEL00000001", before)
        ' The offered limit is read from the text box, so it is converted with CDbl and compared
        ' as a number, whatever the display format.
        Assert.Equal(800000.0, CDbl(offered))
        Assert.Contains(MainMdl.MYLanguage.Str_DelegationAmtCannotMoreThanApprovalLimit, Messages)
        Assert.Equal(800000.0, CDbl(capped))
        Assert.DoesNotContain(newID, afterDelete)
        Assert.Contains("DEL00000001", afterDelete)
        Dim stored As DataRow = AppServer.Store.Table("_Limit_DelegationHst").Select("qDELID = '" & newID & "'").Single()
        ' The stored delegation runs from the signed-in admin to newuser, with the class and
        ' company chosen and the APPROVAL limit type.
        Assert.Equal({"admin", "newuser", "MMO", "FDR", "APPROVAL"}, {CStr(stored("FromUser")), CStr(stored("ToUser")), CStr(stored("ComplianceAssetClass")), CStr(stored("qCompanyID")), CStr(stored("TypeOfLimit"))})
        Assert.Equal(250000.0, CDbl(stored("DelegationAmt")))
        ' ToType converts the stored flag to Boolean before CBool, since the store's
        ' representation of the flag is not fixed here.
        Assert.True(CBool(AppServer.Store.ToType(stored("ReversalFlag"), GetType(Boolean))))
        Assert.Equal({"APR90000001"}, approvals.ToArray())
        Assert.Contains(MainMdl.MYLanguage.Str_ApprovalReversed, Messages)
        ' After the reversal no approval is left for the date, and the store flags APR90000001 as
        ' reversed.
        Assert.Empty(approvalsAfter)
        Assert.True(CBool(AppServer.Store.ToType(AppServer.Store.Table("FoAAAApprovalTrn").Select("qApprovalID = 'APR90000001'").Single()("ReversalFlag"), GetType(Boolean))))
    End Sub

    ' Transaction Approval > Delegate > Edit: the user's own delegation opens with its stored amount, and
    ' saving it unchanged keeps that amount.
    <Fact>
    Public Sub DelegationOpenedForEditingShowsAndSavesItsAmount()
        SignIn()
        ' The sample delegation's values are copied before the test, so the Finally block can put
        ' the row back even when an assertion fails.
        Dim stored As DataRow = AppServer.Store.Table("_Limit_DelegationHst").Select("qDELID = 'DEL00000001'").Single()
        Dim kept As Object() = stored.ItemArray
        Dim shown As String = Nothing
        Try
            Dim d As New FormLimitDelegateLimit
            ' Set_Parameters is given the limit type and an existing delegation ID, so the form
            ' opens that delegation for editing.
            d.Set_Parameters("APPROVAL", "DEL00000001")
            OpenDialog(d, Sub()
                              shown = d.TxtLimit.Text
                              Answers.Enqueue(DialogResult.Yes)
                              d.BtnSave.PerformClick()
                          End Sub)
            ' The amount shown is the stored 200000, read from the text box and compared as a
            ' number.
            Assert.Equal(200000.0, CDbl(shown))
            ' The messages are exactly the save confirmation and then the saved message, in that
            ' order.
            Assert.Equal({MainMdl.MYLanguage.Str_ConfirmSave, MainMdl.MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
            Assert.Equal(200000.0, CDbl(AppServer.Store.Table("_Limit_DelegationHst").Select("qDELID = 'DEL00000001'").Single()("DelegationAmt")))
        Finally
            ' Restores every column of the sample row, then accepts the changes so the store holds
            ' the row as unchanged data for the tests that follow.
            AppServer.Store.Table("_Limit_DelegationHst").Select("qDELID = 'DEL00000001'").Single().ItemArray = kept
            AppServer.Store.Table("_Limit_DelegationHst").AcceptChanges()
        End Try
    End Sub

End Class
