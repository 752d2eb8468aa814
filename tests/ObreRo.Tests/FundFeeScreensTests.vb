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

    <Fact>
    Public Sub FundFeeSettingEditsAListedFeeInPlaceOfAddingASecond()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        Dim lockedFeeType As Boolean = True, listed As List(Of String) = Nothing, frequency As String = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(frmFundAccFee, "gcFee")
                                      Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFundCode")
                                      fund.SetMyValue("FUND03")
                                      Dim entry As String() = {"cmbFeeType", "CUSTD", "cmbFeeCalcMethod", "P", "cmbBaseValue", "NAV", "cmbSettleCode", "SETTLE01", "cmbCycle", "1", "cmbFrequency", "D", "cmbLeapYrMethod", "365"}
                                      For i As Integer = 0 To entry.Length - 2 Step 2
                                          Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, entry(i)).SetMyValue(entry(i + 1))
                                      Next
                                      Press(frmFundAccFee, "btnAdd")
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                      ' The saved fee is listed again and taken up for editing.
                                      fund.SetMyValue("FUND03")
                                      DoubleClickGrid(grid)
                                      lockedFeeType = Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeType").Enabled
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeCalcMethod").SetMyValue("P")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbCycle").SetMyValue("1")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFrequency").SetMyValue("M")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbLeapYrMethod").SetMyValue("366")
                                      Press(frmFundAccFee, "btnAdd")
                                      listed = ListedIn(grid, "qFeeType")
                                      frequency = CStr(CType(grid.DataSource, DataTable).Select("qFeeType = 'CUSTD'").Single()("Frequency"))
                                  End Sub)
        ' The fee taken up for editing keeps its fee type locked and comes back once, changed.
        Assert.False(lockedFeeType)
        Assert.Equal({"CUSTD"}, listed.ToArray())
        Assert.Equal("M", frequency)
    End Sub

End Class
