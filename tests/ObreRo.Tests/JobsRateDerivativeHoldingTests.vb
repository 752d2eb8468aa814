Imports ObreRo

''' <summary>Rate derivative deals opened from their screens, then found again as holdings and deals.</summary>
Public Class JobsRateDerivativeHoldingTests

    ' The holding dialog lists the stock's holdings; the step records those of the units given and picks
    ' the one (none when it is not listed).
    Private Shared Function PickHolding(ByVal stockCode As String, ByVal units As Decimal, ByVal listed As List(Of DataRow)) As Action(Of FormIRSHolding)
        Return Sub(f)
                   f.cmbStockCode.EditValue = stockCode
                   Press(f, "btnList")
                   Dim rows As List(Of DataRow) = CType(f.gcIRSHolding.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
                   Dim ours As List(Of DataRow) = rows.Where(Function(r) CDec(r("UnitFaceValue")) = units).ToList()
                   ' copies: the screen clears the table it is given
                   listed.Clear()
                   listed.AddRange(ours.Select(Function(r) r.Table.Clone().LoadDataRow(r.ItemArray, True)))
                   If ours.Count = 1 Then
                       f.gcIRSHoldingView.SelectRow(rows.IndexOf(ours(0)))
                       Press(f, "btnSelect")
                   End If
               End Sub
    End Function

    ' The deal listing lists the day's deals; the step records the codes of the holding's deals and picks
    ' its deal of the code given.
    Private Shared Function PickDeal(ByVal master As String, ByVal code As String, ByVal codes As List(Of String)) As Action(Of FormIRSTrnListing)
        Return Sub(f)
                   Press(f, "btnList")
                   Dim deals As List(Of DataRow) = CType(f.gcIRSTrn.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
                   Dim ours As List(Of DataRow) = deals.Where(Function(r) Convert.ToString(r("MasterBuyID")) = master).ToList()
                   codes.Clear()
                   codes.AddRange(ours.Select(Function(r) Convert.ToString(r("qTrnCode"))))
                   f.gvIRSTrn.FocusedRowHandle = deals.IndexOf(ours.First(Function(r) Convert.ToString(r("qTrnCode")) = code))
                   Press(f, "btnSelect")
               End Sub
    End Function

    ' The reversal listing lists the day's deals; the step records the holding's deals (code and float rate),
    ' ticks its deal of the code given and reverses it.
    Private Shared Function ReverseDeal(ByVal master As String, ByVal code As String, ByVal listed As List(Of String)) As Action(Of FormIRSTrnListing)
        Return Sub(f)
                   Press(f, "btnList")
                   Dim deals As DataTable = CType(f.gcIRSTrn.DataSource, DataTable)
                   Dim ours As List(Of DataRow) = deals.Rows.Cast(Of DataRow).Where(Function(r) Convert.ToString(r("MasterBuyID")) = master).ToList()
                   listed.Clear()
                   listed.AddRange(ours.Select(Function(r) Convert.ToString(r("qTrnCode")) & " " & CDec(r("FloatRate")).ToString("0.####")))
                   f.gvIRSTrn.SetRowCellValue(deals.Rows.IndexOf(ours.First(Function(r) Convert.ToString(r("qTrnCode")) = code)), "Select", True)
                   Press(f, "btnReverse")
               End Sub
    End Function

    ' PORTFOLIO > Forward Rate Agreement, Open: FUND01 pays 3.5% fixed on KLB for 7 months from month 3
    ' (a new code, FRA*MYR*B01*7M, created as it is saved); Fixing lists it from List Holding and fixes
    ' KLB at 4%, Close closes it (it leaves the holdings), and Edit > List Transaction lists the
    ' holding's opening, fixing and close: the fixing opens with the rate fixed, and so does the close;
    ' the close reversed, the holding is listed again as it stood before it.
    <Fact>
    Public Sub FraOpenedOnANewCodeIsHeldFixedClosedAndListed()
        SignIn()
        Dim uc As New UCRPFRADealEntry
        Dim units As Decimal = New Random().Next(100, 900) * 1000
        Dim atFixing As New List(Of DataRow), atClose As New List(Of DataRow), afterClose As New List(Of DataRow), afterReversal As New List(Of DataRow)
        Dim master As String = Nothing, codes As New List(Of String), fixingRate As Decimal, closeShown As String = Nothing
        OpenTab(uc, "FRA Deal Entry", Sub()
                                          uc.txtMonth.Text = "7"
                                          uc.cmbSettCurr.EditValue = "MYR"
                                          uc.cmbCounterParty.EditValue = "BRK01"
                                          uc.cmbFloatIndex.EditValue = "KLB"
                                          uc.txtStartMonth.Text = "3"
                                          uc.cmbExcelBasis.SelectedIndex = 3
                                          uc.calcFixRate.Value = 0.035D
                                          uc.calcTtlFaceValue.Value = units
                                          RateDerivativeScreensTests.Allocate(uc.gcFRA, "FUND01", CDbl(-units))
                                          Press(uc, "btnSave")
                                          uc.CmbTranMode.SelectedIndex = 1
                                          WhenShown(PickHolding("FRA*MYR*B01*7M", -units, atFixing))
                                          Press(uc, "btnListHolding")
                                          master = Convert.ToString(atFixing(0)("qMasterID"))
                                          uc.calcFloatRate.Value = 0.04D
                                          Press(uc, "btnSave")
                                          uc.CmbTranMode.SelectedIndex = 2
                                          WhenShown(PickHolding("FRA*MYR*B01*7M", -units, atClose))
                                          Press(uc, "btnListHolding")
                                          Press(uc, "btnSave")
                                          uc.CmbTranMode.SelectedIndex = 2
                                          WhenShown(PickHolding("FRA*MYR*B01*7M", -units, afterClose))
                                          Press(uc, "btnListHolding")
                                          uc.CmbTranMode.SelectedIndex = 3
                                          WhenShown(PickDeal(master, "II", codes))
                                          Press(uc, "btnListTrn")
                                          fixingRate = uc.calcFloatRate.Value
                                          WhenShown(PickDeal(master, "IC", New List(Of String)))
                                          Press(uc, "btnListTrn")
                                          closeShown = uc.LblInformation.Text
                                          WhenShown(ReverseDeal(master, "IC", New List(Of String)))
                                          Press(uc, "btnReverse")
                                          uc.CmbTranMode.SelectedIndex = 2
                                          WhenShown(PickHolding("FRA*MYR*B01*7M", -units, afterReversal))
                                          Press(uc, "btnListHolding")
                                      End Sub)
        Assert.Equal({MainMdl.MYLanguage.Str_RecordsSaved, MainMdl.MYLanguage.Str_RecordsSaved, MainMdl.MYLanguage.Str_RecordsSaved, String.Format(MainMdl.MYLanguage.Str_IRSReverseMsg, "FRA")}, Messages.ToArray())
        Assert.Equal(0.035D, CDec(atFixing(0)("FixedRate")))
        Assert.Equal(0.04D, CDec(atClose(0)("PurchaseYTM")))
        Assert.Empty(afterClose)
        Assert.Equal(New String() {"IO", "II", "IC"}, codes.ToArray())
        Assert.Equal(0.04D, fixingRate)
        Assert.Equal(MainMdl.MYLanguage.Str_FRAEditAgreement & "(" & MainMdl.MYLanguage.Str_FRAClose & ")", closeShown)
        Assert.Equal({master, "0.04"}, {Convert.ToString(Assert.Single(afterReversal)("qMasterID")), CDec(afterReversal(0)("PurchaseYTM")).ToString("0.####")})
    End Sub

    ' PORTFOLIO > Interest Rate Swap Deal Entry, Open: FUND01 pays 3.6% fixed against KLB (3.8% for the
    ' first 6 months) on IRS*MYR*B01*6M, a new code; Fixing lists it from List Holding and fixes KLB at 4%
    ' for the next period; Edit/Reverse lists its opening and fixing, the fixing opens with KLB at 4% and
    ' the last period's 3.8% and is saved again at 4.2% (it replaces the fixing, on its holding), Reverse
    ' with nothing ticked reverses nothing, the fixing reversed leaves the holding on its first period at
    ' 3.8%, and the opening reversed takes the holding off the holding list.
    <Fact>
    Public Sub IrsOpenedIsHeldFixedAndItsOpeningReversedWithTheHolding()
        SignIn()
        Dim uc As New UCRPIRSDealEntry
        Dim units As Decimal = New Random().Next(100, 900) * 1000
        Dim atFixing As New List(Of DataRow), afterEdit As New List(Of DataRow), afterFixingReversed As New List(Of DataRow), afterReversal As New List(Of DataRow)
        Dim master As String = Nothing, codes As New List(Of String), rates As Decimal() = Nothing, edited As New List(Of String)
        OpenTab(uc, "IRS Deal Entry", Sub()
                                          uc.cmbSettCurr.EditValue = "MYR"
                                          uc.cmbFloatIndex.EditValue = "KLB"
                                          uc.cmbCounterParty.EditValue = "BRK01"
                                          uc.txtFixTenor.Text = "6"
                                          uc.dtpMaturityDate.DateTime = uc.dtpLCD.DateTime.AddYears(3)
                                          uc.cmbExcelBasis.SelectedIndex = 3
                                          uc.calcFixedRate.Value = 0.036D
                                          uc.calcFloatRate.Value = 0.038D
                                          RateDerivativeScreensTests.Allocate(uc.gcIRS, "FUND01", CDbl(-units))
                                          Press(uc, "btnSave")
                                          uc.cmbTranType.SelectedIndex = 1
                                          WhenShown(PickHolding("IRS*MYR*B01*6M", -units, atFixing))
                                          Press(uc, "btnListHolding")
                                          master = Convert.ToString(atFixing(0)("qMasterID"))
                                          uc.calcFloatRate.Value = 0.04D
                                          Press(uc, "btnSave")
                                          uc.cmbTranType.SelectedIndex = 3
                                          WhenShown(PickDeal(master, "II", codes))
                                          Press(uc, "btnListTrn")
                                          rates = {uc.calcFloatRate.Value, uc.calcLCDFloatRate.Value}
                                          uc.calcFloatRate.Value = 0.042D
                                          Press(uc, "btnSave")
                                          uc.cmbTranType.SelectedIndex = 1
                                          WhenShown(PickHolding("IRS*MYR*B01*6M", -units, afterEdit))
                                          Press(uc, "btnListHolding")
                                          uc.cmbTranType.SelectedIndex = 3
                                          WhenShown(Of FormIRSTrnListing)(Sub(f)
                                                                              Press(f, "btnList")
                                                                              Press(f, "btnReverse")
                                                                              ' a reversal of nothing leaves the list to be listed again
                                                                              ReverseDeal(master, "II", edited)(f)
                                                                          End Sub)
                                          Press(uc, "btnReverse")
                                          uc.cmbTranType.SelectedIndex = 1
                                          WhenShown(PickHolding("IRS*MYR*B01*6M", -units, afterFixingReversed))
                                          Press(uc, "btnListHolding")
                                          uc.cmbTranType.SelectedIndex = 3
                                          WhenShown(ReverseDeal(master, "IO", New List(Of String)))
                                          Press(uc, "btnReverse")
                                          uc.cmbTranType.SelectedIndex = 1
                                          WhenShown(PickHolding("IRS*MYR*B01*6M", -units, afterReversal))
                                          Press(uc, "btnListHolding")
                                      End Sub)
        Assert.Equal(0.038D, CDec(atFixing(0)("PurchaseYTM")))
        Assert.Equal(New String() {"IO", "II"}, codes.ToArray())
        Assert.Equal({0.04D, 0.038D}, rates)
        Assert.Equal({master, "0.042"}, {Convert.ToString(Assert.Single(afterEdit)("qMasterID")), CDec(afterEdit(0)("PurchaseYTM")).ToString("0.####")})
        Assert.Equal(New String() {"IO 0.038", "II 0.042"}, edited.ToArray())
        Assert.Equal({"0.038", Convert.ToString(atFixing(0)("LCD"))}, {CDec(Assert.Single(afterFixingReversed)("PurchaseYTM")).ToString("0.####"), Convert.ToString(afterFixingReversed(0)("LCD"))})
        Assert.Equal(2, Messages.Where(Function(m) m = String.Format(MainMdl.MYLanguage.Str_IRSReverseMsg, "IRS")).Count())
        Assert.Empty(afterReversal)
    End Sub

End Class
