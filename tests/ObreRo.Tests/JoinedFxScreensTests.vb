' Opens the FX order and FX deal entry screens the way the ribbon does, then drives their List and
' Instruction buttons. Before each press, a WhenShown handler is registered to work the dialog: it
' picks a row by key or ticks rows, then presses OK or Cancel. After the press, the test reads
' what the screen loaded from controls it finds by name. The instruction test adds its own rows to
' the application store and removes them in a Finally block. It also records the outcome of each
' pick in a list, which is checked once the tab is closed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The FX order listings that no file of the first commit defined (../shared/inventory/unreached.txt,
' section F), each opened from its caller's List button as the ribbon opens the caller.
Public Class JoinedFxScreensTests

    ''' <summary>
    ''' First a cancelled group list, which must leave the group ID empty. Then a second List press
    ''' picks FXJGRP02, which loads the group's dealer, settle type, spot date and orders.
    ''' </summary>
    <Fact>
    Public Sub FxOrderListLoadsTheChosenOrderGroupAndACancelledListLeavesTheScreen()
        SignIn()
        ' as BtnRFFXOrder_ItemClick
        Dim myUc As New UcRPFXOrder
        OpenTab(myUc, "Foreign Exchange Order", Sub()
                                                   ' One-line handler: the dialog is closed with Cancel
                                                   ' as soon as it is shown.
                                                   WhenShown(Of FormCshFOCurOrder)(Sub(dialog) Press(dialog, "BtnCancel"))
                                                   Press(myUc, "btnList")
                                                   Assert.Equal("", Find(Of TextEdit)(myUc, "txtGroupID").Text)

                                                   ' A second handler for the second press; the first
                                                   ' one has already run and closed its dialog.
                                                   WhenShown(Of FormCshFOCurOrder)(Sub(dialog)
                                                                                        Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                        Dim groups = ListedIn(grid, "qGroupID")
                                                                                        ' Both test groups are listed, so the pick below
                                                                                        ' chooses between them rather than taking the only
                                                                                        ' one.
                                                                                        Assert.Contains("FXJGRP01", groups)
                                                                                        Assert.Contains("FXJGRP02", groups)
                                                                                        ' The row is focused directly on the dialog's main
                                                                                        ' GridView by the index of FXJGRP02 in the listed
                                                                                        ' order.
                                                                                        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = groups.IndexOf("FXJGRP02")
                                                                                        Press(dialog, "BtnOK")
                                                                                    End Sub)
                                                   Press(myUc, "btnList")
                                                   Assert.Equal("FXJGRP02", Find(Of TextEdit)(myUc, "txtGroupID").Text)
                                                   Assert.Equal("Farid Ismail", Find(Of TextEdit)(myUc, "txtTreasuryDealer").Text)
                                                   ' Traded Monday 2 March, settled Wednesday 4 March: two working days, so SPOT, locked, with the stored settle date.
                                                   Assert.Equal(MainMdl.MYLanguage.Str_SPOT, Find(Of ComboBoxEdit)(myUc, "cmbSettleType").Text)
                                                   ' Properties.ReadOnly is set, so the settle type
                                                   ' can't be changed once it is worked out from the
                                                   ' order's dates.
                                                   Assert.True(Find(Of ComboBoxEdit)(myUc, "cmbSettleType").Properties.ReadOnly)
                                                   ' Only the Date part is compared, so any time of day
                                                   ' held by the editor doesn't matter.
                                                   Assert.Equal(New Date(2026, 3, 4), Find(Of DateEdit)(myUc, "dtpSpotDate").DateTime.Date)
                                                   Dim orders As GridControl = Find(Of GridControl)(myUc, "GridControl1")
                                                   ' A single order row for the group, FXJCUR03, with a
                                                   ' buy amount of 5,000 on the next line.
                                                   Assert.Equal({"FXJCUR03"}, ListedIn(orders, "qCurTrnID").ToArray())
                                                   Assert.Equal({5000D}, ListedIn(orders, "BuyAmt").Select(Function(a) CDec(a)).ToArray())
                                               End Sub)
    End Sub

    ''' <summary>
    ''' The deal entry's List dialog loads every fund row of the picked order group into gcFxTrn.
    ''' </summary>
    <Fact>
    Public Sub FxDealEntryListLoadsEveryFundOfTheChosenOrderGroup()
        SignIn()
        ' as BtnRFFXDealEntry_ItemClick
        Dim myUc As New UcRPFXDealEntry()
        ' Set_Flag(True) is called before OpenTab, in the order the ribbon handler uses it.
        myUc.Set_Flag(True)
        OpenTab(myUc, "Foreign Exchange Deal Entry", Sub()
                                                        WhenShown(Of FormCshFOCurOrderAllocation)(Sub(dialog)
                                                                                                      Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                      Dim groups = ListedIn(grid, "qGroupID")
                                                                                                      CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = groups.IndexOf("FXJGRP01")
                                                                                                      Press(dialog, "BtnOK")
                                                                                                  End Sub)
                                                        Press(myUc, "btnList")
                                                        Assert.Equal("FXJGRP01", Find(Of TextEdit)(myUc, "txtGroupID").Text)
                                                        Dim deals As GridControl = Find(Of GridControl)(myUc, "gcFxTrn")
                                                        ' Fund codes and amounts are each sorted before
                                                        ' comparing, so the grid's row order doesn't matter;
                                                        ' sorted separately, they don't tie a fund to its
                                                        ' amount.
                                                        Assert.Equal({"FUND01", "FUND02"}, ListedIn(deals, "qFundCode").OrderBy(Function(f) f).ToArray())
                                                        Assert.Equal({1000D, 3000D}, ListedIn(deals, "BuyAmt").Select(Function(a) CDec(a)).OrderBy(Function(a) a).ToArray())
                                                    End Sub)
    End Sub

    ' FX Order, Instruction: a retail buy of USD for MYR (settled in MYR, as the FX instruction form saves
    ' it) loads as a Buy of USD; ticked together with an executed instruction, none loads.
    <Fact>
    Public Sub FxOrderLoadsOnlyPendingInstructionsInTheirOwnDirection()
        SignIn()
        ' Two FX instructions alike but for ID and status, one PENDING and one EXECUTED. Each
        ' string is split on | into the ID and the status.
        For Each ins As String In {"INSFXT1|PENDING", "INSFXT2|EXECUTED"}
            AppServer.Store.Insert("FoAAAInstructionTrn", "qInstructionID", ins.Split("|"c)(0), "Status", ins.Split("|"c)(1), "Remark", "", "qProductType", "FX", "qFundCode", "FUND01", "qRepresentativeID", "admin", "FX_CurrencyPair", "USD/MYR", "FX_BuyCur", "USD", "FX_SellCur", "MYR", "FX_SettCurrency", "MYR", "FX_BuyRetailAmt", 1000, "FX_SellRetailAmt", 4200, "FX_ExchgRateRetail", 4.2, "TradeDate", New Date(2026, 12, 16), "SettleDate", New Date(2026, 12, 18))
        Next
        ' One entry per pick: the loaded instruction IDs, then the transaction type and the
        ' currency shown, all joined by |.
        Dim loaded As New List(Of String)
        Try
            Dim myUc As New UcRPFXOrder
            OpenTab(myUc, "Foreign Exchange Order", Sub()
                                                       ' First both instructions are ticked, then the
                                                       ' pending one alone; the same screen takes both
                                                       ' picks in turn.
                                                       For Each ticked As String In {"INSFXT1,INSFXT2", "INSFXT1"}
                                                           WhenShown(Of FormInstructionList)(Sub(list)
                                                                                                 ' The list's grid is bound to a DataTable, and rows
                                                                                                 ' are ticked by setting its Select column on the row
                                                                                                 ' found by instruction ID.
                                                                                                 Dim instructions As DataTable = CType(Find(Of GridControl)(list, "Grid_Data").DataSource, DataTable)
                                                                                                 For Each id As String In ticked.Split(","c)
                                                                                                     instructions.Select("qInstructionID = '" & id & "'")(0)("Select") = True
                                                                                                 Next
                                                                                                 Press(list, "BtnOK")
                                                                                             End Sub)
                                                           ' The handler above is registered before
                                                           ' btnInstruction is pressed, so it ticks and
                                                           ' confirms while the list is open.
                                                           Press(myUc, "btnInstruction")
                                                           ' Empty IDs are dropped before joining. A grid with
                                                           ' no instruction gives "", so the entry reads "||"
                                                           ' when type and currency are empty as well.
                                                           loaded.Add(String.Join("|", ShownIn(ViewOf(myUc, "GridControl1"), "qInstructionID").Where(Function(id) id <> "")) & "|" & Find(Of Control)(myUc, "cmbTranType1").Text & "|" & Find(Of Control)(myUc, "cmbCurr1").Text)
                                                       Next
                                                   End Sub)
        Finally
            ' Runs even when an assertion inside the tab fails, so the FX instructions added here
            ' don't stay in the store for later tests.
            AppServer.Store.Delete("FoAAAInstructionTrn", "qProductType", "FX")
        End Try
        ' The refusal raised for the pick that included the executed instruction.
        Assert.Contains("Status must be PENDING", Messages)
        ' The mixed pick loaded nothing; the pending instruction alone loaded as a Buy of USD.
        Assert.Equal({"||", "INSFXT1|" & MainMdl.MYLanguage.Str_Buy & "|USD"}, loaded.ToArray())
    End Sub
End Class
