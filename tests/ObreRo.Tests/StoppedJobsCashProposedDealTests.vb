Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' Jobs that stopped on the stand-in's typed tables or sample data.
Public Class StoppedJobsCashProposedDealTests

    ' CASH > Propose Deal: New adds a placement row (its product type in the typed table), which,
    ' filled in and selected, Upload stores as a proposed deal.
    <Fact>
    Public Sub NewProposedDealIsUploaded()
        SignIn()
        Dim bank As String = "BA" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRCCashProposedDeal()
        OpenTab(uc, "Propose Deal", Sub()
                                        uc.btnNew.PerformClick()
                                        Dim view As GridView = CType(uc.GridView1, GridView)
                                        Assert.Equal(1, view.RowCount)
                                        Assert.Equal("CSH", CStr(view.GetDataRow(0)("qProductType")))
                                        view.SetRowCellValue(0, "qFundCode", "FUND01")
                                        view.SetRowCellValue(0, "CashType", "FDP")
                                        view.SetRowCellValue(0, "CurrencyCode", "MYR")
                                        view.SetRowCellValue(0, "FinancialInstitution", "CPP5")
                                        view.SetRowCellValue(0, "qBankAccNo", bank)
                                        view.SetRowCellValue(0, "UnitFaceValue", 250000D)
                                        view.SetRowCellValue(0, "Total", 250000D)
                                        view.SetRowCellValue(0, "Rate", 3.5D)
                                        view.SetRowCellValue(0, "Selection", True)
                                        uc.btnUpload.PerformClick()
                                    End Sub)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("FoCshProposeTrn").Select("SourceBankAccNo = '" & bank & "'"))
        Assert.Equal("FDP*MYR*CPP5", CStr(saved("qStockCode")))
        Assert.Equal(250000D, CDec(saved("FaceValue")))
    End Sub

End Class
