' Issue 47 items 6 to 8: the jobs with no test of their own, created as their ribbon handlers create
' them, against the application server stand-in.
Public Class Jobs47HTests

    ' UNIT PRICING > Process Unit Pricing, Fund Generate: the funds priced on the date are listed with
    ' their names and their last pricing dates.
    <Fact>
    Public Sub FundGenerateListsTheFundsWithTheirNamesAndLastPricingDates()
        SignIn()
        Dim uc As New ObreRo.UcRUPProcUnitPricing
        Dim listed As DataTable = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 2
                                                uc.RadioGrpUPType.SelectedIndex = 0
                                                uc.RadioGrpCloseFlag.SelectedIndex = 0
                                                uc.RadioGrpUTFlag.SelectedIndex = 0
                                                uc.CheckAllFunds.Checked = True
                                                uc.DateEditPricingDate.DateTime = New Date(2026, 12, 14)
                                                Press(uc, "BtnShow")
                                                listed = CType(uc.GridMain.DataSource, DataTable).Copy()
                                            End Sub)
        Assert.Empty(Messages)
        Dim fund01 As DataRow = listed.Select("qFundCode = 'FUND01'").Single()
        Assert.Equal("Growth Equity Fund", CStr(fund01("FundName")))
        Assert.Equal(New Date(2026, 12, 11), CDate(fund01("LastValDate")))
    End Sub

End Class
