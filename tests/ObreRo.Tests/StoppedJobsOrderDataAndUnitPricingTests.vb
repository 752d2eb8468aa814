Imports ObreRo

' Lists that stayed empty on good input: order data and process unit pricing.
Public Class StoppedJobsOrderDataAndUnitPricingTests

    ' EQUITY > Order Data, stock ALL: every active order is listed, an allocated one with its order
    ' quantity signed by its side.
    <Fact>
    Public Sub OrderDataListsEveryActiveOrder()
        SignIn()
        Dim uc As New UcRSOrderData
        Dim listed As DataTable = Nothing
        OpenTab(uc, "Order Data", Sub()
                                      uc.CmbStock.EditValue = "ALL"
                                      listed = CType(uc.GridOrder.DataSource, DataTable)
                                  End Sub)
        Assert.Empty(Messages)
        Dim sold As DataRow = listed.Select("qStkTrnID = 'STK11F0002'").Single()
        Assert.Equal("SELL", CStr(sold("BuySell")))
        Assert.Equal(-5000.0, CDbl(sold("OrderQtyDisplay")))
        Assert.Contains(listed.Rows.Cast(Of DataRow), Function(r) CStr(r("qStkTrnID")) = "STKE5225A1")
    End Sub

    ' UNIT PRICING > Process Unit Pricing opens on the business date and lists the funds priced that
    ' day, each with its name.
    <Fact>
    Public Sub ProcessUnitPricingListsTheFundsPricedOnTheBusinessDate()
        SignIn()
        Dim shownDate As Date
        Dim funds As List(Of String) = Nothing, names As List(Of String) = Nothing
        ' The sample open pricing of FUND05 is put on the business date (the clock's date) for this run,
        ' before the screen, which lists the date's funds as it is made.
        Dim pricing As DataRow = AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'FUND05'")(0)
        Dim sampleDate As Object = pricing("qValDate")
        pricing("qValDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Dim uc As UcRUPProcUnitPricing = Nothing
        Try
            uc = New UcRUPProcUnitPricing
            OpenTab(uc, "Process Unit Pricing", Sub()
                                                    shownDate = uc.DateEditPricingDate.DateTime
                                                    funds = ListedIn(uc.GridMain, "qFundCode")
                                                    names = ListedIn(uc.GridMain, "FundName")
                                                End Sub)
        Finally
            pricing("qValDate") = sampleDate
        End Try
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), shownDate)
        Assert.Contains("FUND05", funds)
        Assert.Equal("Closed Dividend Fund", names(funds.IndexOf("FUND05")))
    End Sub

End Class
