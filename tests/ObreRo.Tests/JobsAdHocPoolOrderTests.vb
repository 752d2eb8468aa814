Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>The ad hoc pool order, which answered a fixed value, through its screens.</summary>
Public Class JobsAdHocPoolOrderTests

    ' The ad hoc pool order (EQUITY > Order, By Strategy > Generate Pool Orders > Ad Hoc, a button its
    ' designer leaves disabled): the cash available is the fund's start-of-day cash (FUND01 145,000,
    ' also the whole of strategy GROWTH's), the last price 5347's close of 13.00; 1,000 units
    ' (13,000.00) are within it, and the buy order is made for FUND01.
    <Fact>
    Public Sub AdHocBuyOrderTakesTheFundsCashAndIsMade()
        SignIn()
        Dim form As New FormRSPoolOrderAdhoc
        Dim strategyCash As String = Nothing, fundCash As String = Nothing, lastPrice As String = Nothing, proceed As String = Nothing
        OpenDialog(form, Sub()
                             Find(Of CheckedComboBoxEdit)(form, "ChkCmbStrategy").EditValue = "'GROWTH'"
                             PickSecurity(form)
                             strategyCash = Find(Of Control)(form, "TxtCashAvailable").Text
                             Find(Of CheckEdit)(form, "ChkFund").Checked = True
                             PickFromList(form, "CmbFundCode", "FUND01", Controls.ButtonPredefines.Glyph)
                             PickSecurity(form)
                             fundCash = Find(Of Control)(form, "TxtCashAvailable").Text
                             lastPrice = Find(Of Control)(form, "TxtLastPrice").Text
                             Find(Of TextEdit)(form, "TxtQuantity").Text = "1000"
                             proceed = Find(Of Control)(form, "TxtTotalOrderProceed").Text
                             Answers.Enqueue(DialogResult.Yes)
                             Press(form, "BtnCreateOrders")
                         End Sub)
        Dim made As DataRow() = AppServer.Store.Table("RTCOrderList").Select("qFundCode = 'FUND01' AND qStockCode = '5347' AND TranType = 'Buy'")
        Dim quantities As Decimal() = made.Select(Function(r) CDec(r("OrderQty"))).ToArray()
        For Each order As DataRow In made
            order.Table.Rows.Remove(order)
        Next
        Assert.Equal("145,000.00", strategyCash)
        Assert.Equal("145,000.00", fundCash)
        Assert.Equal("13.00", lastPrice)
        Assert.Equal("13,000.00", proceed)
        Assert.Equal({"Confirm Make Buy Order(s) for 5347?", "Adhoc Buy Order(s) Generated."}, Messages.ToArray())
        Assert.Equal({1000D}, quantities)
    End Sub

    ' The ad hoc pool order with strategy GROWTH (FUND01 and, for this test, a second fund with 55,000)
    ' and 5347 picked, then the single fund ticked and FUND01 picked: the 1,000 units are bought for
    ' FUND01 alone, none for the other fund of the strategy.
    <Fact>
    Public Sub AdHocBuyOrderForASingleFundPickedAfterTheStrategyIsMadeForThatFundAlone()
        SignIn()
        Dim fund As String = "AH" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        AppServer.Store.Insert("aaAAAFundSdf", "qFundCode", fund, "FundName", "Ad hoc test fund", "FundCurrency", "MYR", "qStrategyCode", "GROWTH", "Inactive", "0")
        AppServer.Store.Insert("sp_GenRCSODCashAvailable", "qFundCode", fund, "CashAvailable", 55000)
        Dim form As New FormRSPoolOrderAdhoc
        Dim ordered As String() = Nothing
        Try
            OpenDialog(form, Sub()
                                 Find(Of CheckedComboBoxEdit)(form, "ChkCmbStrategy").EditValue = "'GROWTH'"
                                 PickSecurity(form)
                                 Find(Of CheckEdit)(form, "ChkFund").Checked = True
                                 PickFromList(form, "CmbFundCode", "FUND01", Controls.ButtonPredefines.Glyph)
                                 Find(Of LookUpEdit)(form, "CmbFundCode").ShowPopup()
                                 Find(Of LookUpEdit)(form, "CmbFundCode").ClosePopup()
                                 Find(Of TextEdit)(form, "TxtQuantity").Text = "1000"
                                 Answers.Enqueue(DialogResult.Yes)
                                 Press(form, "BtnCreateOrders")
                             End Sub)
        Finally
            Dim made As DataRow() = AppServer.Store.Table("RTCOrderList").Select("qStockCode = '5347' AND TranType = 'Buy'")
            ordered = made.Select(Function(r) Convert.ToString(r("qFundCode")) & "/" & CDec(r("OrderQty")).ToString("0.##", Globalization.CultureInfo.InvariantCulture)).ToArray()
            For Each row As DataRow In made.Concat(AppServer.Store.Table("sp_GenRCSODCashAvailable").Select("qFundCode = '" & fund & "'")).Concat(AppServer.Store.Table("aaAAAFundSdf").Select("qFundCode = '" & fund & "'"))
                row.Table.Rows.Remove(row)
            Next
        End Try
        Assert.Equal({"FUND01/1000"}, ordered)
    End Sub

    ''' <summary>Keys 5347 into the security box (a code its empty list lacks loads the list), picks it and closes the list, as the user does.</summary>
    Private Shared Sub PickSecurity(ByVal form As Form)
        Dim security As LookUpEdit = Find(Of LookUpEdit)(form, "CmbSec")
        security.Controls.OfType(Of ComboBox)().First().Text = "5347"
        GetType(LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(security, Nothing)
        security.EditValue = "5347"
        security.ShowPopup()
        security.ClosePopup()
    End Sub

End Class
