' Drives two portfolio screens through their controls inside an open tab and checks what the
' server sends back. Bond Analytics is checked by setting one lookup and reading the fields it
' fills. The Universal Product tests key in transactions and then pick holdings or transactions
' from dialogs. Each dialog's handler is queued with WhenShown before the button that opens it is
' pressed, and the test reads what the pick loaded into the screen. Results are captured into
' locals inside the tab callback and asserted after the tab closes, and rows made under new stock
' codes are deleted before the asserts run.
Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>Bond Analytics and Universal Product Transaction, whose server answers follow what the user asked.</summary>
Public Class JobsBondAnalyticsAndUniversalProductTests

    ' PORTFOLIO > Bond Analytics: the analytic ID BA01 chosen fills its benchmark and period.
    <Fact>
    Public Sub BondAnalyticsAnalyticIdFillsItsBenchmarkAndPeriod()
        SignIn()
        Dim uc As New UcRPBondAnalytics
        Dim filled As Object() = Nothing
        ' The analytic ID is set through SetMyValue, and the filled fields are read in the same
        ' callback, while the control is still hosted in its tab.
        OpenTab(uc, "Bond Analytics", Sub()
                                          Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbAnalyticID").SetMyValue("BA01")
                                          filled = {Find(Of LookUpEdit)(uc, "cmbBenchmarkCode").EditValue, Find(Of DateEdit)(uc, "dtpStartDate").DateTime, Find(Of DateEdit)(uc, "dtpEndDate").DateTime}
                                      End Sub)
        ' These are compared as boxed Date values, so each DateTime must carry no time part to be
        ' equal, for example 2026-01-02 00:00.
        Assert.Equal(New Object() {"BENCHM01", New Date(2026, 1, 2), New Date(2026, 12, 31)}, filled)
    End Sub

    ' PORTFOLIO > Universal Product Transaction, Close, List Holding: the holdings of CPN2027 alone are
    ' listed, and the one picked loads its units. CPN2027 bought for FUND02 is listed among them as a
    ' holding of its own, and closed in full it is listed no more. A new product UPTJ7 opened for FUND01 is
    ' picked again with the terms it was saved with, and its opening loaded from Edit and saved with other
    ' units replaces itself: its one holding holds the new units. A close of 20,000 loaded from Edit and saved
    ' unchanged is applied once (100,000 left, the close listed once), and reversed from the Reverse list it
    ' leaves the listing and gives the holding its 120,000 back.
    <Fact>
    Public Sub UniversalProductListHoldingListsTheStocksHoldings()
        SignIn()
        Dim uc As New UcRPUniversalProductTran
        ' Every result is declared outside the callback so the lambdas can assign it and the
        ' asserts can read it after the tab has closed.
        Dim listed As List(Of String) = Nothing, units As String = Nothing
        Dim listedOpen As List(Of String) = Nothing, fundsOpen As List(Of String) = Nothing, unitsOpened As String = Nothing
        Dim picked As Object() = Nothing, newHeld As List(Of String) = Nothing
        Dim closedOnce As List(Of String) = Nothing, editedHeld As List(Of String) = Nothing, afterReverse As List(Of String) = Nothing, reversedHeld As List(Of String) = Nothing
        OpenTab(uc, "Universal Product Transaction", Sub()
                                                         ' Transaction type index 0 buys 40,000 units of
                                                         ' CPN2027 for FUND02, which gives the Close listing
                                                         ' a second CPN2027 holding besides GENMSTJ61.
                                                         uc.cmbStockCode.SetMyValue("CPN2027")
                                                         uc.txtUnit.Text = "40000"
                                                         uc.txtPrice.Text = "1"
                                                         uc.gvUPT.FocusedRowHandle = 0
                                                         uc.gvUPT.SetRowCellValue(0, "qFundCode", "FUND02")
                                                         ' Focus is put back on row 0 before the units are
                                                         ' written to that same grid row.
                                                         uc.gvUPT.FocusedRowHandle = 0
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 40000)
                                                         Press(uc, "btnSave")
                                                         ' Index 1 is Close. The holding dialog's handler is
                                                         ' queued here and runs when btnHolding shows the
                                                         ' dialog.
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("CPN2027")
                                                                                          Press(f, "btnList")
                                                                                          listedOpen = ListedIn(f.gcUPT, "qMasterID")
                                                                                          fundsOpen = ListedIn(f.gcUPT, "qFundCode")
                                                                                          ' The listing is expected to hold GENMSTJ61 (FUND03)
                                                                                          ' and the new FUND02 holding. FindIndex therefore
                                                                                          ' returns 1 and focuses the new holding. It would
                                                                                          ' give -1 if every row were GENMSTJ61.
                                                                                          f.gvUPT.FocusedRowHandle = listedOpen.FindIndex(Function(m) m <> "GENMSTJ61")
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         ' The pick loads that holding's units into the
                                                         ' screen, so 40,000 is expected here.
                                                         unitsOpened = uc.txtUnit.Text
                                                         uc.txtPrice.Text = "1"
                                                         ' Closing all 40,000 units at price 1 empties the
                                                         ' FUND02 holding, so the next CPN2027 listing shows
                                                         ' GENMSTJ61 alone.
                                                         Press(uc, "btnSave")
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("CPN2027")
                                                                                          Press(f, "btnList")
                                                                                          listed = ListedIn(f.gcUPT, "qMasterID")
                                                                                          f.gvUPT.SelectRow(0)
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         ' These are GENMSTJ61's units, and 250,000 is
                                                         ' expected.
                                                         units = uc.txtUnit.Text
                                                         uc.cmbTranType.SelectedIndex = 0
                                                         ' The type goes back to index 0 with New ticked,
                                                         ' which opens a product that does not exist yet,
                                                         ' UPTJ7, with 100,000 units for FUND01.
                                                         uc.chkNew.Checked = True
                                                         uc.txtNewStockCode.Text = "UPTJ7"
                                                         uc.mmStockName.Text = "Universal product J7"
                                                         uc.cmbAssetAccType.SetMyValue("ASSETA01")
                                                         uc.cmbValMethod.SetMyValue("AMORT")
                                                         ' Index 3 is read back later and must still be 3
                                                         ' once the saved product is picked again.
                                                         uc.cmbExcelBasis.SelectedIndex = 3
                                                         uc.txtInterestRate.Text = "0.05"
                                                         uc.txtFrequency.Text = "6"
                                                         uc.txtUnit.Text = "100000"
                                                         uc.txtPrice.Text = "1"
                                                         uc.gvUPT.SetRowCellValue(0, "qFundCode", "FUND01")
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 100000)
                                                         Press(uc, "btnSave")
                                                         ' New is unticked and UPTJ7 is chosen from the stock
                                                         ' lookup, which reloads its saved terms. The terms
                                                         ' are captured in picked and compared with what was
                                                         ' keyed.
                                                         uc.chkNew.Checked = False
                                                         uc.cmbStockCode.SetMyValue("UPTJ7")
                                                         picked = {uc.cmbAssetAccType.EditValue, uc.cmbValMethod.EditValue, uc.cmbExcelBasis.SelectedIndex, uc.txtInterestRate.Text, uc.txtFrequency.Text}
                                                         ' Index 2 is Edit. The listing is searched for
                                                         ' UPTJ7, and its first row, the opening, is loaded
                                                         ' through btnTrnList.
                                                         uc.cmbTranType.SelectedIndex = 2
                                                         WhenShown(Of FormGENTrnListing)(Sub(f)
                                                                                             f.cmbStockCode.EditValue = "UPTJ7"
                                                                                             Press(f, "btnSearch")
                                                                                             f.gvTrnList.FocusedRowHandle = 0
                                                                                             Press(f, "btnSelect")
                                                                                         End Sub)
                                                         Press(uc, "btnTrnList")
                                                         uc.txtUnit.Text = "120000"
                                                         ' The header units and the fund's allocated units
                                                         ' both change to 120,000. The edit must replace the
                                                         ' opening, so the later holding list shows one row
                                                         ' of 120,000 and not two.
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 120000)
                                                         Press(uc, "btnSave")
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("UPTJ7")
                                                                                          Press(f, "btnList")
                                                                                          newHeld = ListedIn(f.gcUPT, "UnitFaceValue")
                                                                                          f.gvUPT.SelectRow(0)
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         uc.txtPrice.Text = "1"
                                                         ' A close of 20,000 units at price 1 is written to
                                                         ' the fund allocation of the 120,000 holding.
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 20000)
                                                         Press(uc, "btnSave")
                                                         ' heldOf lists UPTJ7's holdings in the Close dialog
                                                         ' and returns their units. As a side effect it
                                                         ' leaves the screen in Close with the first holding
                                                         ' loaded.
                                                         Dim heldOf = Function() As List(Of String)
                                                                          Dim held As List(Of String) = Nothing
                                                                          uc.cmbTranType.SelectedIndex = 1
                                                                          WhenShown(Of FormGENHolding)(Sub(f)
                                                                                                           f.cmbStockCode.SetMyValue("UPTJ7")
                                                                                                           Press(f, "btnList")
                                                                                                           held = ListedIn(f.gcUPT, "UnitFaceValue")
                                                                                                           f.gvUPT.SelectRow(0)
                                                                                                           Press(f, "btnSelect")
                                                                                                       End Sub)
                                                                          Press(uc, "btnHolding")
                                                                          Return held
                                                                      End Function
                                                         uc.cmbTranType.SelectedIndex = 2
                                                         WhenShown(Of FormGENTrnListing)(Sub(f)
                                                                                             f.cmbStockCode.EditValue = "UPTJ7"
                                                                                             Press(f, "btnSearch")
                                                                                             ' The close transaction is found by its code GC
                                                                                             ' rather than by position. IndexOf returns -1 if it
                                                                                             ' is absent.
                                                                                             f.gvTrnList.FocusedRowHandle = ListedIn(f.gcTrnList, "qTrnCode").IndexOf("GC")
                                                                                             Press(f, "btnSelect")
                                                                                         End Sub)
                                                         Press(uc, "btnTrnList")
                                                         ' The close is saved unchanged. It must replace
                                                         ' itself and not apply twice, so the holding stays
                                                         ' at 120,000 − 20,000 = 100,000.
                                                         Press(uc, "btnSave")
                                                         editedHeld = heldOf()
                                                         uc.cmbTranType.SelectedIndex = 2
                                                         WhenShown(Of FormGENTrnListing)(Sub(f)
                                                                                             f.cmbStockCode.EditValue = "UPTJ7"
                                                                                             Press(f, "btnSearch")
                                                                                             ' The codes are captured before the reversal so the
                                                                                             ' test can check that the edit left a single GC
                                                                                             ' beside GO.
                                                                                             closedOnce = ListedIn(f.gcTrnList, "qTrnCode")
                                                                                             ' Ticking the Select cell of the GC row marks that
                                                                                             ' row for btnReverse.
                                                                                             f.gvTrnList.SetRowCellValue(closedOnce.IndexOf("GC"), "Select", True)
                                                                                             Press(f, "btnReverse")
                                                                                             f.cmbStockCode.EditValue = "UPTJ7"
                                                                                             ' Searching again after the reversal shows what
                                                                                             ' remains, which should be GO alone.
                                                                                             Press(f, "btnSearch")
                                                                                             afterReverse = ListedIn(f.gcTrnList, "qTrnCode")
                                                                                             ' The handler closes the listing itself, since no
                                                                                             ' btnSelect is pressed in this run.
                                                                                             f.Close()
                                                                                         End Sub)
                                                         Press(uc, "btnReverse")
                                                         ' With the close reversed, the holding gets its
                                                         ' 20,000 back: 100,000 + 20,000 = 120,000.
                                                         reversedHeld = heldOf()
                                                     End Sub)
        ' UPTJ7 is a fixed code, so its security, position and history rows are removed before the
        ' asserts. A failed assert would otherwise leave them behind and break the next run's
        ' new-product save.
        For Each table As String In {"aaAAASecuritySdf", "aaDerSecurityPdf", "BoAAAPositionTrn", "BoAAAPositionMstHst"}
            AppServer.Store.Delete(table, "qStockCode", "UPTJ7")
        Next
        ' There are six saves: the CPN2027 buy, its close, the UPTJ7 opening, the opening's edit,
        ' the 20,000 close and the close's edit. One reversal message follows them.
        Assert.Equal(Enumerable.Repeat(FendarenMultilingual.Class_EN_US.Str_Saved, 6).Append(FendarenMultilingual.Class_EN_US.Str_TrnReverseDone), Messages)
        Assert.Equal(New Object() {"ASSETA01", "AMORT", 3, "0.05", "6"}, picked)
        Assert.Equal(120000D, CDec(Assert.Single(newHeld)))
        Assert.Equal(100000D, CDec(Assert.Single(editedHeld)))
        Assert.Equal({"GO", "GC"}, closedOnce.ToArray())
        Assert.Equal({"GO"}, afterReverse.ToArray())
        Assert.Equal(120000D, CDec(Assert.Single(reversedHeld)))
        Assert.Equal(2, listedOpen.Count)
        ' The order is the order in which the listing shows the holdings, with GENMSTJ61's fund
        ' first and the new FUND02 holding after it.
        Assert.Equal({"FUND03", "FUND02"}, fundsOpen.ToArray())
        Assert.Equal(40000D, CDec(unitsOpened))
        Assert.Equal({"GENMSTJ61"}, listed.ToArray())
        Assert.Equal(250000D, CDec(units))
    End Sub

    ' PORTFOLIO > Universal Product Transaction, Close: List Holding closed with nothing picked leaves the
    ' screen as it was; opened again, the holding GENMSTJ61 picked loads its 250,000 units.
    <Fact>
    Public Sub UniversalProductListHoldingLoadsAfterAPickCancelled()
        SignIn()
        Dim uc As New UcRPUniversalProductTran
        Dim units As String = Nothing
        OpenTab(uc, "Universal Product Transaction", Sub()
                                                         ' In the first Close round the dialog is shut with
                                                         ' nothing picked. The screen must load nothing and
                                                         ' show no message, which Assert.Empty checks at the
                                                         ' end.
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f) f.Close())
                                                         Press(uc, "btnHolding")
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("CPN2027")
                                                                                          Press(f, "btnList")
                                                                                          ' GENMSTJ61 is picked by its ID rather than by row,
                                                                                          ' so the pick does not depend on the other CPN2027
                                                                                          ' holdings listed.
                                                                                          f.gvUPT.SelectRow(ListedIn(f.gcUPT, "qMasterID").IndexOf("GENMSTJ61"))
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         units = uc.txtUnit.Text
                                                     End Sub)
        Assert.Empty(Messages)
        ' Only the second, completed pick loads units, so 250,000 comes from GENMSTJ61 and not
        ' from the cancelled round.
        Assert.Equal(250000D, CDec(units))
    End Sub

    ' PORTFOLIO > Universal Product Transaction, Edit: a new product opened on the average method and
    ' loaded again from the listing shows the average method.
    <Fact>
    Public Sub UniversalProductEditShowsTheAverageMethodOfTheTransactionLoaded()
        SignIn()
        Dim uc As New UcRPUniversalProductTran
        ' UPTA plus four uppercased hex characters gives each run a new stock code, so a product
        ' left by an earlier run cannot clash with this one.
        Dim stockCode As String = "UPTA" & Guid.NewGuid().ToString("N").Substring(0, 4).ToUpper()
        Dim shown As Object = Nothing
        OpenTab(uc, "Universal Product Transaction", Sub()
                                                         uc.chkNew.Checked = True
                                                         uc.txtNewStockCode.Text = stockCode
                                                         uc.mmStockName.Text = "Universal product on average"
                                                         uc.cmbAssetAccType.SetMyValue("ASSETA01")
                                                         uc.cmbValMethod.SetMyValue("AMORT")
                                                         uc.cmbExcelBasis.SelectedIndex = 3
                                                         ' The parcel method is set to index 1, and the
                                                         ' asserts expect the reload to show it as "Average".
                                                         uc.cmbParcelAve.SelectedIndex = 1
                                                         uc.txtInterestRate.Text = "0.05"
                                                         uc.txtFrequency.Text = "6"
                                                         uc.txtUnit.Text = "1000"
                                                         uc.txtPrice.Text = "1"
                                                         uc.gvUPT.SetRowCellValue(0, "qFundCode", "FUND01")
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 1000)
                                                         Press(uc, "btnSave")
                                                         ' In Edit, the search for the fresh code finds only
                                                         ' its opening, so focusing row 0 loads that
                                                         ' transaction.
                                                         uc.cmbTranType.SelectedIndex = 2
                                                         WhenShown(Of FormGENTrnListing)(Sub(f)
                                                                                             f.cmbStockCode.EditValue = stockCode
                                                                                             Press(f, "btnSearch")
                                                                                             f.gvTrnList.FocusedRowHandle = 0
                                                                                             Press(f, "btnSelect")
                                                                                         End Sub)
                                                         Press(uc, "btnTrnList")
                                                         ' The EditValue is read right after the load, before
                                                         ' anything else can change the parcel method box.
                                                         shown = uc.cmbParcelAve.EditValue
                                                     End Sub)
        ' The same four tables are cleared for the generated code before the asserts, so the rows
        ' go even when an assert fails.
        For Each table As String In {"aaAAASecuritySdf", "aaDerSecurityPdf", "BoAAAPositionTrn", "BoAAAPositionMstHst"}
            AppServer.Store.Delete(table, "qStockCode", stockCode)
        Next
        ' Only the opening save should have shown a message, since loading a transaction from the
        ' listing raises none.
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_Saved}, Messages)
        Assert.Equal("Average", shown)
    End Sub

End Class
