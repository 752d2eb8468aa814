Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

''' <summary>A back office bond deal saved and its parcel listed, a bond parcel listed and sold,
''' through the bond deal screens.</summary>
Public Class JobsBondDealAndParcelTests

    ' PORTFOLIO > Bond > Bond Deal Entry Screen (back office): FUND01's 500,000 of MGS2027 at 99.2 is saved (the
    ' rows the server answers carry what the back office books the deal by), booked there (the deal is marked
    ' uploaded, T) as a position of its own, and Sell > List Holding of MGS2027 then lists it with its 500,000. The deal
    ' and its position are taken away after: a deal booked holds room under FUND01's limit for MGS2027.
    <Fact>
    Public Sub BackOfficeBondDealIsSavedAndListedAsAParcel()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(False)
        Dim remark As String = "Bond deal " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim messagesAtSave As String() = Nothing, holdings As DataTable = Nothing
        OpenTab(uc, "Bond Deal Entry", Sub()
                                           Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(uc, "CmbBndTranMode")
                                           mode.SelectedIndex = 1
                                           mode.SelectedIndex = 0
                                           EnterDeal(uc, "MGS2027", "500000", 99.2D, remark)
                                           Dim view = ViewOf(uc, "gcBondPurchase")
                                           view.FocusedRowHandle = 0
                                           view.SetRowCellValue(0, "qFundCode", "FUND01")
                                           view.SetRowCellValue(0, "AllocateUnit", 500000D)
                                           Press(uc, "btnBondSave")
                                           messagesAtSave = Messages.ToArray()
                                           mode.SelectedIndex = 1
                                           EnterDeal(uc, "MGS2027", "500000", 99.3D, "")
                                           WhenShown(Of FormRBBndHolding)(Sub(f) holdings = CType(Find(Of GridControl)(f, "gcBondHolding").DataSource, DataTable).Copy())
                                           Press(uc, "btnListHolding")
                                       End Sub)
        Try
            Assert.Equal({"1 record(s) uploaded."}, messagesAtSave)
            Dim deal As DataRow = AppServer.Store.Table("FoBndPositionTrn").Select().Single(Function(r) Convert.ToString(r("Remarks")) = remark)
            Assert.Equal("T", Convert.ToString(deal("Uploaded")))
            Dim parcel As DataRow = holdings.Select().Single(Function(r) Convert.ToString(r("qMasterID")) = Convert.ToString(deal("BndBuyTrnID")))
            Assert.Equal("FUND01", Convert.ToString(parcel("qFundCode")))
            Assert.Equal(500000.0, CDbl(parcel("TTLUnit")))
            Assert.Equal(Convert.ToString(deal("ParID")), Convert.ToString(parcel("ParcelID")))
        Finally
            For Each deal As DataRow In AppServer.Store.Table("FoBndPositionTrn").Select().Where(Function(r) Convert.ToString(r("Remarks")) = remark).ToArray()
                AppServer.Store.Delete("BoAAAPositionMstHst", "qMasterID", deal("BndBuyTrnID"))
                AppServer.Store.Delete("BoAAAPositionTrn", "MasterBuyID", deal("BndBuyTrnID"))
            Next
            AppServer.Store.Delete("FoBndPositionTrn", "Remarks", remark)
        End Try
    End Sub

    ' BOND > Bond Transaction, Sell: List Holding of MGS2030 offers FUND02's parcel BAPCL0201 (BAMST0201, the
    ' 5,000,000 Bond Analytic lists); picked, Pro-rate fill puts the 1,000,000 asked on it and the sale is saved
    ' against that position. Until the back office books it, List Holding shows those units frozen
    ' and no longer free to sell: a sale of 4,500,000 then fills the free units alone and is refused.
    <Fact>
    Public Sub BondParcelIsListedAndSoldWithProRateFill()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        Dim remark As String = "Bond sale " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim allocated As New List(Of List(Of String)), free As New List(Of Double), frozen As New List(Of Double), parcel As String = Nothing
        Dim sell = Sub(faceValue As String, saleRemark As String)
                       Find(Of ComboBoxEdit)(uc, "CmbBndTranMode").SelectedIndex = 1
                       EnterDeal(uc, "MGS2030", faceValue, 101.3D, saleRemark)
                       WhenShown(Of FormRBBndHolding)(Sub(f)
                                                          Dim view = ViewOf(f, "gcBondHolding")
                                                          Dim row As Integer = ShownIn(view, "qMasterID").IndexOf("BAMST0201")
                                                          parcel = view.GetRowCellValue(row, "qFundCode") & " " & view.GetRowCellValue(row, "ParcelID")
                                                          free.Add(CDbl(view.GetRowCellValue(row, "TTLUnit")))
                                                          frozen.Add(CDbl(view.GetRowCellValue(row, "TotalFreezeUnit")))
                                                          view.FocusedRowHandle = row
                                                          view.SelectRow(row)
                                                          Press(f, "btnBndSelect")
                                                      End Sub)
                       Press(uc, "btnListHolding")
                       Press(uc, "BtnProRateFill")
                       allocated.Add(ShownIn(ViewOf(uc, "gcBondPurchase"), "AllocateUnit"))
                       Press(uc, "btnBondSave")
                   End Sub
        Try
            OpenTab(uc, "Bond Transaction Screen", Sub()
                                                       sell("1000000", remark)
                                                       sell("4500000", remark & " again")
                                                   End Sub)
            Assert.Equal("FUND02 BAPCL0201", parcel)
            Assert.Equal({5000000.0, 5000000.0}, {free(0) + frozen(0), free(1) + frozen(1)})
            Assert.Equal({1000000D}, allocated(0).Select(Function(u) CDec(u)).ToArray())
            Assert.Contains("1 record(s) uploaded.", Messages)
            Dim sale As DataRow = AppServer.Store.Table("FoBndPositionTrn").Select().Single(Function(r) Convert.ToString(r("Remarks")) = remark)
            Assert.Equal("FUND02 BAMST0201 BAPCL0201 1000000", sale("qFundCode") & " " & sale("BndBuyTrnID") & " " & sale("ParID") & " " & CDbl(sale("FaceValue")))
            ' the parcel still holds its 5,000,000, 1,000,000 more of it frozen by the sale not yet booked
            Assert.Equal(frozen(0) + 1000000.0, frozen(1))
            ' the second sale is filled with the free units alone, which fall short of it: refused, nothing saved
            Assert.Equal({CDec(free(1))}, allocated(1).Select(Function(u) CDec(u)).ToArray())
            Assert.Contains(MYLanguage.Str_AllocatedUnitnotMatch, Messages)
            Assert.DoesNotContain(AppServer.Store.Table("FoBndPositionTrn").Select(), Function(r) Convert.ToString(r("Remarks")) = remark & " again")
        Finally
            AppServer.Store.Delete("FoBndPositionTrn", "Remarks", remark)
        End Try
    End Sub

    ''' <summary>Keys the deal's bond, total face value, counterparty, price and remark as the user does, each
    ''' editor left as on moving on (the screen works the price, yield and accrued interest out then).</summary>
    Friend Shared Sub EnterDeal(ByVal uc As UcRBBondTransaction, ByVal stockCode As String, ByVal faceValue As String, ByVal price As Decimal, ByVal remark As String)
        Dim leave As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Dim stock As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbBndStock")
        stock.EditValue = stockCode
        leave(stock)
        Dim face As TextEdit = Find(Of TextEdit)(uc, "TxtTotalFaceValue")
        face.Text = faceValue
        leave(face)
        Find(Of LookUpEdit)(uc, "cmbCounterParty").EditValue = "CUST01"
        Dim priceEdit As CalcEdit = Find(Of CalcEdit)(uc, "calcPriceCalc")
        priceEdit.Value = price
        leave(priceEdit)
        Find(Of MemoEdit)(uc, "MmEditRemark").Text = remark
    End Sub

End Class
