' The fund fee screens opened by the ribbon, created as their handlers create them, against the
' application server stand-in.
Public Class FundFeeScreensTests

    <Fact>
    Public Sub FundFeeSettingAddsAFeeToTheFundsListAndSavesIt()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        Dim feeType As String = "MG" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim before As Integer = 0, afterRefused As Integer = 0, afterAdd As DataTable = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(frmFundAccFee, "gcFee")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFundCode").SetMyValue("FUND02")
                                      before = CType(grid.DataSource, DataTable).Rows.Count
                                      ' Without a fee type nothing is added.
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeCalcMethod").SetMyValue("P")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbBaseValue").SetMyValue("NAV")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbSettleCode").SetMyValue("SETTLE02")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbCycle").SetMyValue("1")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFrequency").SetMyValue("D")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbLeapYrMethod").SetMyValue("365")
                                      Press(frmFundAccFee, "btnAdd")
                                      afterRefused = CType(grid.DataSource, DataTable).Rows.Count
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeType").SetMyValue(feeType)
                                      Press(frmFundAccFee, "btnAdd")
                                      afterAdd = CType(grid.DataSource, DataTable)
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                  End Sub)
        Assert.True(before >= 1)
        Assert.Equal(before, afterRefused)
        Assert.Equal(before + 1, afterAdd.Rows.Count)
        Dim added As DataRow = afterAdd.Select("qFeeType = '" & feeType & "'").Single()
        Assert.Equal("NAV", CStr(added("BaseValue")))
        Dim saved As DataRow() = AppServer.Store.Table("BoAAAFeeAccrualSdf").Select("qFundCode = 'FUND02'")
        Assert.Equal(before + 1, saved.Length)
        Assert.Equal("D", CStr(saved.Single(Function(r) CStr(r("qFeeType")) = feeType)("Frequency")))
    End Sub

End Class
