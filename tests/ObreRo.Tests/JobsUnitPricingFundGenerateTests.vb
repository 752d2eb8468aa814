' Process Unit Pricing's Fund Generate, one of the jobs with no test of their own, created as their ribbon handlers create
' them, against the application server stand-in.
Public Class JobsUnitPricingFundGenerateTests

    ' UNIT PRICING > Process Unit Pricing, Fund Generate: the funds priced on the date are listed with
    ' their names and their last pricing dates; the UT filter lists the unit trust funds (FUND04) or the
    ' others, the state filter the open pricings (all four on 2026-12-14) or the closed ones (none).
    <Fact>
    Public Sub FundGenerateListsTheFundsWithTheirNamesAndLastPricingDates()
        SignIn()
        Dim uc As New ObreRo.UcRUPProcUnitPricing
        Dim listed As DataTable = Nothing
        Dim filtered As New List(Of String)
        Dim sampleFunds = Function() String.Join(",", CType(uc.GridMain.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).Where(Function(c) c Like "FUND0#").OrderBy(Function(c) c))
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 2
                                                uc.RadioGrpUPType.SelectedIndex = 0
                                                uc.RadioGrpCloseFlag.SelectedIndex = 0
                                                uc.RadioGrpUTFlag.SelectedIndex = 0
                                                uc.CheckAllFunds.Checked = True
                                                uc.DateEditPricingDate.DateTime = New Date(2026, 12, 14)
                                                Press(uc, "BtnShow")
                                                listed = CType(uc.GridMain.DataSource, DataTable).Copy()
                                                For Each choice In {Tuple.Create(1, 0), Tuple.Create(2, 0), Tuple.Create(0, 1), Tuple.Create(0, 2)}
                                                    uc.RadioGrpUTFlag.SelectedIndex = choice.Item1
                                                    uc.RadioGrpCloseFlag.SelectedIndex = choice.Item2
                                                    Press(uc, "BtnShow")
                                                    filtered.Add(sampleFunds())
                                                Next
                                            End Sub)
        Assert.Empty(Messages)
        Dim fund01 As DataRow = listed.Select("qFundCode = 'FUND01'").Single()
        Assert.Equal("Growth Equity Fund", CStr(fund01("FundName")))
        Assert.Equal(New Date(2026, 12, 11), CDate(fund01("LastValDate")))
        Assert.Equal(New Date(2026, 12, 11), CDate(listed.Select("qFundCode = 'FUND04'").Single()("LastValDate")))
        Assert.Equal({"FUND04", "FUND01,FUND02,FUND03", "FUND01,FUND02,FUND03,FUND04", ""}, filtered.ToArray())
    End Sub

End Class
