' Seeds the store behind AppServer with breaches and with equity and cash trades that refer to
' them, and saves a bond trade over its limit through the bond transaction screen. It then drives
' the breach approval screen to approve or reject each breach and reads the stored flags back.
' Trades point at breaches only through qOrderBreachID, so decoy trades pointing at a breach id
' that is never inserted show that a decision reaches only its own trade. A per-run stamp keeps
' keys apart between runs, and the Finally blocks delete what was added even when a step fails.
Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>A breach approved or rejected acts on its own trade, through the breach approval screen.</summary>
Public Class JobsBreachApprovalTests

    ' COMPLIANCE > Breach Approval: each breach opened from the list and decided acts on the trade that raised it. An
    ' equity order breach approved marks its order's group A (another breach's order stays OB); a bond breach rejected
    ' cancels its own trade (AB to AC); a cash breach approved frees its own deal (F), another deal staying as it was.
    ' The bond trade is one BOND > Bond Transaction saves over its limit: FUND01's 2,000,000 of MGS2027
    ' over its 1,000,000, saved on OK to the breach warning with a breach of its own that Breach Approval lists.
    <Fact>
    Public Sub BreachDecisionActsOnItsOwnTrade()
        SignIn()
        ' The trailing digits of the tick count make the ids differ per run, so rows left by
        ' another run are not matched by Single.
        Dim stamp As String = "61B" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim tradeDate As New Date(2026, 1, 9)
        ' Two pending (P) breaches, equity and cash, keyed E and C plus the stamp; the bond breach
        ' is not inserted here but made by the save below.
        For Each breach As String() In {New String() {"E", "EQT", "ORD"}, New String() {"C", "CSH", "ORD"}}
            AppServer.Store.Insert("_FoAAABreachAprTrn", "qBreachID", breach(0) & stamp, "TradeDate", tradeDate, "qFundCode", "FUND01", "qStockCode", "MGS2030", "qProductType", breach(1), "BreachType", breach(2), "FaceValue", 1000, "ApprovalFlag", "P", "KeyInBy", "admin", "KeyInDate", tradeDate)
        Next
        ' EO1 points at breach X plus the stamp, which no row has, so it must stay OB whatever is
        ' decided; EO2 belongs to the equity breach.
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", "EO1" & stamp, "OrderGrpID", "EG1" & stamp, "qOrderBreachID", "X" & stamp, "qFundCode", "FUND01", "qStockCode", "1155", "Uploaded", "OB")
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", "EO2" & stamp, "OrderGrpID", "EG2" & stamp, "qOrderBreachID", "E" & stamp, "qFundCode", "FUND01", "qStockCode", "1155", "Uploaded", "OB")
        ' The same pairing for cash: CT1 is the decoy and CT2 belongs to the cash breach, both
        ' starting at B.
        AppServer.Store.Insert("FoCshPositionTrn", "qCshTrnID", "CT1" & stamp, "qOrderBreachID", "X" & stamp, "qFundCode", "FUND01", "Uploaded", "B")
        AppServer.Store.Insert("FoCshPositionTrn", "qCshTrnID", "CT2" & stamp, "qOrderBreachID", "C" & stamp, "qFundCode", "FUND01", "Uploaded", "B")
        ' Reads Uploaded from the one row whose key matches; Single throws if that row is missing
        ' or duplicated.
        Dim uploaded = Function(table As String, key As String, id As String) Convert.ToString(AppServer.Store.Table(table).Select().Single(Function(r) Convert.ToString(r(key)) = id)("Uploaded"))
        Dim bondTrade As DataRow = Nothing, dealDate As Date
        Try
            Dim bond As New UcRBBondTransaction
            bond.set_Flag(True)
            OpenTab(bond, "Bond Transaction Screen", Sub()
                                                         Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(bond, "CmbBndTranMode")
                                                         ' Switching to Sell and back means the box really
                                                         ' changes to index 0, even if it already stood
                                                         ' there.
                                                         mode.SelectedIndex = 1
                                                         mode.SelectedIndex = 0
                                                         ' The last argument ends up in the trade's Remarks,
                                                         ' which is how the saved trade is found below.
                                                         JobsBondDealAndParcelTests.EnterDeal(bond, "MGS2027", "2000000", 99.2D, "BT" & stamp)
                                                         Dim view = ViewOf(bond, "gcBondPurchase")
                                                         view.FocusedRowHandle = 0
                                                         view.SetRowCellValue(0, "qFundCode", "FUND01")
                                                         view.SetRowCellValue(0, "AllocateUnit", 2000000D)
                                                         ' Taken from the screen so Breach Approval is later
                                                         ' browsed on the date the trade was saved under, not
                                                         ' on tradeDate.
                                                         dealDate = Find(Of DateEdit)(bond, "dtpDealDate").DateTime.Date
                                                         ' The answer must be queued before the press,
                                                         ' because the warning is asked during the save.
                                                         Answers.Enqueue(DialogResult.OK)
                                                         Press(bond, "btnBondSave")
                                                     End Sub)
            ' Exactly these two messages, in this order: the breach warning, then the upload
            ' count.
            Assert.Equal({MYLanguage.Str_TrnBreachContinue, "1 record(s) uploaded."}, Messages.ToArray())
            bondTrade = AppServer.Store.Table("FoBndPositionTrn").Select().Single(Function(r) Convert.ToString(r("Remarks")) = "BT" & stamp)
            Assert.Equal("AB", Convert.ToString(bondTrade("Uploaded")))
            ' The bond breach id is the one the save wrote on the trade, so it is read back rather
            ' than built from the stamp.
            Dim bondBreach As String = Convert.ToString(bondTrade("qOrderBreachID"))
            Dim UC As New UCComplianceBreach
            OpenTab(UC, "Breach Approval",
                    Sub()
                        ' Each decision browses one product list on one date, focuses the breach's
                        ' row by its position among the shown ids, and opens its details by
                        ' double-click.
                        Dim decide = Sub(productIndex As Integer, breachID As String, button As String, onDate As Date)
                                         Find(Of ComboBoxEdit)(UC, "CmbProductType").SelectedIndex = productIndex
                                         Find(Of DateEdit)(UC, "dtTradeDate").DateTime = onDate
                                         Press(UC, "btnBrowse")
                                         Dim view = ViewOf(UC, "gcBreachTran")
                                         view.FocusedRowHandle = ShownIn(view, "qBreachID").IndexOf(breachID)
                                         ' Registered before the double-click so it is ready when
                                         ' the details form opens; the remarks are filled and Yes
                                         ' is queued before the decision button is pressed.
                                         WhenShown(Of FormRadarAuditBreachDetails)(Sub(f)
                                                                                       Find(Of MemoEdit)(f, "mmRemarks").Text = "Decided by the compliance officer"
                                                                                       Answers.Enqueue(DialogResult.Yes)
                                                                                       Press(f, button)
                                                                                   End Sub)
                                         DoubleClickGrid(Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcBreachTran"))
                                     End Sub
                        ' Index 3 lists the equity breaches, 0 the bond and 1 the cash ones; the
                        ' bond breach is browsed on the deal date, the others on tradeDate.
                        decide(3, "E" & stamp, "btnApprove", tradeDate)
                        decide(0, bondBreach, "btnReject", dealDate)
                        decide(1, "C" & stamp, "btnApprove", tradeDate)
                    End Sub)
            Assert.Equal("A", uploaded("FoEqtPositionTrn", "qStkTrnID", "EO2" & stamp))
            ' The decoy order stays OB because its breach was never decided.
            Assert.Equal("OB", uploaded("FoEqtPositionTrn", "qStkTrnID", "EO1" & stamp))
            Assert.Equal("AC", uploaded("FoBndPositionTrn", "qBndTrnID", Convert.ToString(bondTrade("qBndTrnID"))))
            Assert.Equal("F", uploaded("FoCshPositionTrn", "qCshTrnID", "CT2" & stamp))
            Assert.Equal("B", uploaded("FoCshPositionTrn", "qCshTrnID", "CT1" & stamp))
            ' Each breach row records its decision: A for the two approved, R for the rejected
            ' bond breach.
            Assert.Equal({"A", "R", "A"}, {"E" & stamp, bondBreach, "C" & stamp}.Select(Function(p) Convert.ToString(AppServer.Store.Table("_FoAAABreachAprTrn").Select().Single(Function(r) Convert.ToString(r("qBreachID")) = p)("ApprovalFlag"))).ToArray())
        Finally
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", "EO1" & stamp)
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", "EO2" & stamp)
            ' The bond breach rows are keyed by the id the save produced, so they can be deleted
            ' only when the trade was found.
            If bondTrade IsNot Nothing Then
                AppServer.Store.Delete("_FoAAABreachAprTrn", "qBreachID", bondTrade("qOrderBreachID"))
                AppServer.Store.Delete("_FoAAABreachDetailTrn", "qBreachID", bondTrade("qOrderBreachID"))
            End If
            ' Deleted by Remarks, which needs no id and so runs even if the trade lookup failed.
            AppServer.Store.Delete("FoBndPositionTrn", "Remarks", "BT" & stamp)
            AppServer.Store.Delete("FoCshPositionTrn", "qCshTrnID", "CT1" & stamp)
            AppServer.Store.Delete("FoCshPositionTrn", "qCshTrnID", "CT2" & stamp)
            For Each product As String In {"E", "C"}
                AppServer.Store.Delete("_FoAAABreachAprTrn", "qBreachID", product & stamp)
            Next
        End Try
    End Sub

    ' COMPLIANCE > Breach Approval: a dealer's additional limit request (a DAL breach) rejected is stored rejected,
    ' no longer pending.
    <Fact>
    Public Sub AdditionalLimitRequestRejectedIsStoredRejected()
        SignIn()
        ' The D prefix plus tick digits keeps this breach apart from rows of other runs.
        Dim breach As String = "D61B" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim tradeDate As New Date(2026, 1, 9)
        ' A pending (P) DAL breach on equity, so it is listed under product index 3.
        AppServer.Store.Insert("_FoAAABreachAprTrn", "qBreachID", breach, "TradeDate", tradeDate, "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "EQT", "BreachType", "DAL", "FaceValue", 1000, "ApprovalFlag", "P", "KeyInBy", "admin", "KeyInDate", tradeDate)
        Dim flag As String = Nothing
        Try
            Dim UC As New UCComplianceBreach
            OpenTab(UC, "Breach Approval",
                    Sub()
                        Find(Of ComboBoxEdit)(UC, "CmbProductType").SelectedIndex = 3
                        Find(Of DateEdit)(UC, "dtTradeDate").DateTime = tradeDate
                        Press(UC, "btnBrowse")
                        Dim view = ViewOf(UC, "gcBreachTran")
                        view.FocusedRowHandle = ShownIn(view, "qBreachID").IndexOf(breach)
                        WhenShown(Of FormRadarAuditBreachDetails)(Sub(f)
                                                                      Find(Of MemoEdit)(f, "mmRemarks").Text = "Not needed today"
                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                      Press(f, "btnReject")
                                                                  End Sub)
                        DoubleClickGrid(Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcBreachTran"))
                    End Sub)
            ' Read inside Try while the row still exists; the assert waits until the Finally has
            ' removed it.
            flag = Convert.ToString(AppServer.Store.Table("_FoAAABreachAprTrn").Select().Single(Function(r) Convert.ToString(r("qBreachID")) = breach)("ApprovalFlag"))
        Finally
            AppServer.Store.Delete("_FoAAABreachAprTrn", "qBreachID", breach)
        End Try
        Assert.Equal("R", flag)
    End Sub

End Class
