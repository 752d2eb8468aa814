' Drives the currency forward allocation and deal entry screens the way a user would. Each test
' signs in and opens the screen in a tab through OpenTab. Inside that callback it registers a
' WhenShown handler for the listing or holding dialog, then presses the button that opens it. The
' handler reads the dialog's grid, focuses a row by its key, and presses OK or Cancel. Once the
' press returns, the test checks what the screen loaded. Values gathered inside callbacks are held
' in locals so they can be asserted after the tab is gone, and the Focus helper stops a test whose
' key is not listed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The currency forward listing dialogs that the forward screens create and that no file of the first
' commit defined (../shared/inventory/unreached.txt, section F), each opened as its caller opens it.
Public Class JoinedForwardScreensTests

    ''' <summary>
    ''' Picks a deal group in the dialog that the allocation screen's List button opens, and checks
    ''' that the screen takes its ID. The full group list is kept for one more check after the tab
    ''' closes.
    ''' </summary>
    <Fact>
    Public Sub ForwardAllocationListShowsTheGroupPickedInTheDealListing()
        SignIn()
        ' as BtnRDFWDAllocation_ItemClick
        Dim uc As New UcRPCurrencyForward
        ' Filled inside the dialog handler. If the dialog never opened it stays Nothing, and the
        ' Assert.Contains at the end fails on it.
        Dim groups As List(Of String) = Nothing
        OpenTab(uc, "Currency Forward Allocation", Sub()
                                                       ' The handler is registered before btnList is
                                                       ' pressed, so it runs while the dialog is up and
                                                       ' closes it; only then does the press return to the
                                                       ' screen.
                                                       WhenShown(Of FormCurrencyFwdDealEntry)(Sub(dialog)
                                                                                                  Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                  groups = ListedIn(grid, "qGroupID")
                                                                                                  ' IndexOf gives -1 when FWDGRPJ1 is not listed, and
                                                                                                  ' Focus stops the test on that instead of pressing
                                                                                                  ' OK on whatever row is focused.
                                                                                                  Focus(grid, groups.IndexOf("FWDGRPJ1"))
                                                                                                  Press(dialog, "BtnOK")
                                                                                              End Sub)
                                                       ' Once the press returns, the dialog has closed and
                                                       ' the screen has taken the picked group.
                                                       Press(uc, "btnList")
                                                       Assert.Equal("FWDGRPJ1", uc.txtGroupID.Text)
                                                   End Sub)
        ' Checked after the tab is closed: the dialog listed GROUP01 as well as the picked group.
        Assert.Contains("GROUP01", groups)
    End Sub

    ''' <summary>
    ''' Picking a holding in the allocation screen's holding dialog loads that one master into the
    ''' screen as a close, with its reference number.
    ''' </summary>
    <Fact>
    Public Sub ForwardAllocationListHoldingLoadsThePickedHoldingAsAClose()
        SignIn()
        Dim uc As New UcRPCurrencyForward
        OpenTab(uc, "Currency Forward Allocation", Sub()
                                                       WhenShown(Of FormCurrencyFwdHolding)(Sub(dialog)
                                                                                                Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                ' Master IDs in the order the dialog's grid lists
                                                                                                ' them; FWDMSTJ2 must be among them even though
                                                                                                ' FWDMSTJ1 is the one picked.
                                                                                                Dim ids = ListedIn(grid, "qMasterID")
                                                                                                Assert.Contains("FWDMSTJ2", ids)
                                                                                                ' the currency forwards alone
                                                                                                Assert.All(ListedIn(grid, "qStockCode"), Sub(c) Assert.StartsWith("DCF*", c))
                                                                                                ' With FWDMSTJ2 listed too, the screen must load the
                                                                                                ' focused holding rather than any listed one.
                                                                                                Focus(grid, ids.IndexOf("FWDMSTJ1"))
                                                                                                Press(dialog, "BtnOK")
                                                                                            End Sub)
                                                       Press(uc, "btnListHolding")
                                                       ' The transaction code the screen sets for the
                                                       ' loaded holding, a close.
                                                       Assert.Equal("FWD Close", uc.txtTrnCode.Text)
                                                       ' Exactly one row in the screen's grid, the picked
                                                       ' master, so the load replaced rather than added to
                                                       ' what was there.
                                                       Assert.Equal({"FWDMSTJ1"}, ListedIn(uc.GridControl1, "qMasterID").ToArray())
                                                       Assert.Equal("CNFWDJ1", Find(Of TextEdit)(uc, "txtRefNo").Text)
                                                   End Sub)
    End Sub

    ' A face value typed positive on a Sell is turned negative, and its settled amount is the one worked out on
    ' the negative value, as for a face value typed negative.
    <Fact>
    Public Sub ForwardAllocationSellTypedPositiveSettlesAsTypedNegative()
        SignIn()
        Dim uc As New UcRPCurrencyForward
        ' Three readings are kept for after the tab closes: the settled amount with -1000 typed,
        ' the settled amount with +1000 typed, and the face value the cell ends up holding.
        Dim typedNegative As Object = Nothing, typedPositive As Object = Nothing, face As Object = Nothing
        OpenTab(uc, "Currency Forward Allocation", Sub()
                                                       WhenShown(Of FormCurrencyFwdHolding)(Sub(dialog)
                                                                                                Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                Focus(grid, ListedIn(grid, "qMasterID").IndexOf("FWDMSTJ1"))
                                                                                                Press(dialog, "BtnOK")
                                                                                            End Sub)
                                                       Press(uc, "btnListHolding")
                                                       ' A bank rate of 4.5 is set before any face value,
                                                       ' so both typed values are worked out at the same
                                                       ' rate.
                                                       uc.CalcExRateBnk.Value = 4.5D
                                                       ' Sell is chosen before the face values are typed,
                                                       ' so the sign turn is exercised on the Sell side.
                                                       uc.cmbBuySell.EditValue = "SELL"
                                                       ' Negative first: this gives the reference settled
                                                       ' amount that the positive entry below must
                                                       ' reproduce.
                                                       uc.GridView1.SetRowCellValue(0, "DEV_FaceValue", -1000D)
                                                       typedNegative = uc.GridView1.GetRowCellValue(0, "SettledAmt")
                                                       ' Typed over the negative value in the same row, so
                                                       ' the only difference between the two readings is
                                                       ' the sign typed.
                                                       uc.GridView1.SetRowCellValue(0, "DEV_FaceValue", 1000D)
                                                       typedPositive = uc.GridView1.GetRowCellValue(0, "SettledAmt")
                                                       face = uc.GridView1.GetRowCellValue(0, "DEV_FaceValue")
                                                   End Sub)
        ' The cell holds -1000 although +1000 was the last value typed: the screen turned the
        ' sign.
        Assert.Equal(-1000D, CDec(face))
        ' A settled amount of 0 would make the equality below hold for any sign handling, so it is
        ' ruled out first.
        Assert.NotEqual(0D, CDec(typedNegative))
        Assert.Equal(CDec(typedNegative), CDec(typedPositive))
    End Sub

    ' Leaving the bank forward point recalculates the settled amount: 0.01 more on a face value moves it by face x 0.01.
    <Fact>
    Public Sub ForwardAllocationBankForwardPointLeftRecalculatesTheSettledAmount()
        SignIn()
        Dim uc As New UcRPCurrencyForward
        Dim before As Object = Nothing, after As Object = Nothing, face As Object = Nothing
        OpenTab(uc, "Currency Forward Allocation", Sub()
                                                       WhenShown(Of FormCurrencyFwdHolding)(Sub(dialog)
                                                                                                Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                Focus(grid, ListedIn(grid, "qMasterID").IndexOf("FWDMSTJ1"))
                                                                                                Press(dialog, "BtnOK")
                                                                                            End Sub)
                                                       Press(uc, "btnListHolding")
                                                       uc.CalcExRateBnk.Value = 4.5D
                                                       ' Face value 1000 at bank rate 4.5 gives the settled
                                                       ' amount before any forward point is set.
                                                       uc.GridView1.SetRowCellValue(0, "DEV_FaceValue", 1000D)
                                                       before = uc.GridView1.GetRowCellValue(0, "SettledAmt")
                                                       face = uc.GridView1.GetRowCellValue(0, "DEV_FaceValue")
                                                       ' Setting Value alone is not what the test relies
                                                       ' on; the recalculation comes when the editor loses
                                                       ' focus, raised on the next line.
                                                       uc.CalcFwdPointBnk.Value = 0.01D
                                                       ' OnLostFocus is protected, so it is reached by
                                                       ' reflection. Called on the editor, it runs the
                                                       ' editor's lost-focus handling without moving real
                                                       ' focus in the test.
                                                       GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.CalcFwdPointBnk, {EventArgs.Empty})
                                                       after = uc.GridView1.GetRowCellValue(0, "SettledAmt")
                                                   End Sub)
        ' A zero face value would make the expected shift 0 and hide a recalculation that never
        ' happened.
        Assert.NotEqual(0D, CDec(face))
        ' With face 1000: after = before + 1000 × 0.01 = before + 10.
        Assert.Equal(CDec(before) + CDec(face) * 0.01D, CDec(after))
    End Sub

    ''' <summary>
    ''' Edit on the deal entry screen opens a forward transaction listing. Picking FWDMSTJ2 fills
    ''' master, group, open/close choice, face value, hedge tag and the three currency boxes.
    ''' </summary>
    <Fact>
    Public Sub ForwardDealEntryEditLoadsThePickedCloseWithItsFaceValueTurned()
        SignIn()
        ' as BtnRPCcyFwdBO_ItemClick
        Dim myUc As New UcRPCurrencyForwardBO()
        OpenTab(myUc, "Currency Forward Deal Entry", Sub()
                                                         WhenShown(Of FormFWDTrnListing)(Sub(dialog)
                                                                                             Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                             ' the currency forwards alone
                                                                                             Assert.All(ListedIn(grid, "qStockCode"), Sub(c) Assert.StartsWith("DCF*", c))
                                                                                             Focus(grid, ListedIn(grid, "qMasterID").IndexOf("FWDMSTJ2"))
                                                                                             Press(dialog, "BtnOK")
                                                                                         End Sub)
                                                         Press(myUc, "btnEdit")
                                                         Assert.Equal("FWDMSTJ2", myUc.txtMasterID.Text)
                                                         Assert.Equal("FWDGRPJ2", myUc.txtGroupID.Text)
                                                         ' Index 1 of rgOpenClose, the same index the holding
                                                         ' test below sets before asking for holdings.
                                                         Assert.Equal(1, myUc.rgOpenClose.SelectedIndex)
                                                         ' EditValue is converted to Decimal and compared
                                                         ' with a positive 30,000.
                                                         Assert.Equal(30000D, CDec(myUc.CalcFaceValue.EditValue))
                                                         Assert.Equal("HTKJ1", myUc.txtHedgeTagKey.Text)
                                                         ' the pair of the forward's derivative security row, hedged in USD
                                                         Assert.Equal({"USD/MYR", "USD", "MYR"}, {myUc.cmbCurrPair.Text, myUc.cmbHedgeCurr.Text, myUc.cmbSettledCurr.Text})
                                                     End Sub)
        ' Messages stayed empty, so no message box came up while the picked transaction loaded.
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Cancelling the holding dialog opened for a close keeps the close choice and leaves the
    ''' master ID empty, with the first transaction type selected and locked.
    ''' </summary>
    <Fact>
    Public Sub ForwardDealEntryListHoldingCancelledResetsTheCloseWithTheFirstTypeLocked()
        SignIn()
        Dim myUc As New UcRPCurrencyForwardBO()
        OpenTab(myUc, "Currency Forward Deal Entry", Sub()
                                                         ' Set before the press, so the holding dialog is
                                                         ' opened from the close side of rgOpenClose.
                                                         myUc.rgOpenClose.SelectedIndex = 1
                                                         WhenShown(Of FormCurrencyFwdHolding)(Sub(dialog)
                                                                                                  ' The dialog must list FWDMSTJ1; the handler then
                                                                                                  ' cancels without picking anything.
                                                                                                  Assert.Contains("FWDMSTJ1", ListedIn(Find(Of GridControl)(dialog, "Grid_Data"), "qMasterID"))
                                                                                                  Press(dialog, "BtnCancel")
                                                                                              End Sub)
                                                         Press(myUc, "btnListHolding")
                                                         Assert.Equal(1, myUc.rgOpenClose.SelectedIndex)
                                                         ' Index 0 of cmbTrnType, the first type, with the
                                                         ' combo disabled on the next line.
                                                         Assert.Equal(0, myUc.cmbTrnType.SelectedIndex)
                                                         Assert.False(myUc.cmbTrnType.Enabled)
                                                         ' An empty master ID: the cancelled dialog loaded
                                                         ' nothing into the screen.
                                                         Assert.Equal("", myUc.txtMasterID.Text)
                                                     End Sub)
    End Sub

    ' Hedged in the pair's second currency, the client rate entered before the reference price waits
    ' for the price, and the settled amount is worked out once it is entered: (1/4 - 1/5) x 10,000.
    <Fact>
    Public Sub ForwardDealEntryClientRateBeforeTheReferencePriceWaitsForThePrice()
        SignIn()
        Dim myUc As New UcRPCurrencyForwardBO()
        ' before starts at -1, so a callback that never ran is told apart from the 0 expected.
        Dim before As Decimal = -1, after As Decimal
        OpenTab(myUc, "Currency Forward Deal Entry", Sub()
                                                         ' Pair USD/MYR hedged in MYR, the pair's second
                                                         ' currency, with a face value of 10,000.
                                                         myUc.cmbCurrPair.SetMyValue("USD/MYR")
                                                         myUc.cmbHedgeCurr.EditValue = "MYR"
                                                         myUc.CalcFaceValue.EditValue = 10000D
                                                         ' Client rate 4 is entered while no reference price
                                                         ' is set; the settled amount read next is expected
                                                         ' to stay 0.
                                                         myUc.CalcExRateClient.EditValue = 4D
                                                         before = myUc.CalcSettledAmt.Value
                                                         ' Reference price 5 entered last: (0.25 − 0.20) ×
                                                         ' 10,000 = 0.05 × 10,000 = 500.
                                                         myUc.CalcListRefPrice.EditValue = 5D
                                                         after = myUc.CalcSettledAmt.Value
                                                     End Sub)
        ' No message during either entry, so entering the client rate first raises no refusal.
        Assert.Empty(Messages)
        Assert.Equal(0D, before)
        Assert.Equal(500D, after)
    End Sub

    ''' <summary>
    ''' Focuses a row of the dialog's main GridView by handle, the row the dialog takes when OK is
    ''' pressed in the tests above.
    ''' </summary>
    Private Shared Sub Focus(ByVal grid As GridControl, ByVal rowHandle As Integer)
        ' Handles come from IndexOf over the listed keys, so -1 means the key is missing; the test
        ' stops here instead of pressing OK on some other row.
        Assert.True(rowHandle >= 0)
        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
    End Sub
End Class
