' Handles the omnibus placement screen's upload button and the keyboard and editor events of its
' two grids. GridView1 holds one row per placement group and payment entity, and GridView2 holds
' the per-fund amounts for those groups. On upload, both grids are checked and the class-level
' tables PlacementDT, BreachDT and PlacedTransDT are rebuilt from each nonzero fund row. The
' result of CashLimit then decides between UploadPlacement and ManageBreach. The editor and key
' handlers lock identifying columns and allow deleting only rows flagged New; deleting a group
' also removes its new fund rows.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variables"
#End Region

#Region "Event"

    ''' <summary>
    ''' Validation runs in stages and the first failure exits with a message, so no table rows are
    ''' built unless every check passes. The stages are the grid row count, CashLeft,
    ''' CheckOmnibusGrpNPaymentEntity, the global limit, the fund rows and then the group rows.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            ' An empty group grid only shows the no-record message.
            If GridView1.RowCount > 0 Then
                Dim flag As Boolean
                flag = True
                Dim strTrnCode, groupID As String
                Dim counterPartyCost As String

                Dim dgChkCashLeft As Integer
                ' The loop does not stop at the first negative CashLeft, but a single negative row
                ' is enough to block the whole upload.
                For dgChkCashLeft = 0 To GridView1.RowCount - 1
                    If GridView1.GetRowCellValue(dgChkCashLeft, "CashLeft") < 0 Then
                        flag = False
                    End If
                Next

                If flag Then
                    Dim dgIndex As Integer = 0

                    ' When this check returns False, nothing further happens here and no message
                    ' is shown from this method.
                    If CheckOmnibusGrpNPaymentEntity() Then

                        ''PROCESS LIMIT CHECKING, PLEASE PUT THIS CODES BELOW INSIDE CODING VALIDATION TRUE             

                        Dim interestRM As Double = 0

                        PlacedTransDT = New DataTable
                        PlacedTransDT.Columns.Add(New DataColumn("qFundCode", GetType(String)))
                        PlacedTransDT.Columns.Add(New DataColumn("Group", GetType(String)))

                        Dim dtGlobalLimit As DataTable
                        dtGlobalLimit = New DataTable
                        ' The empty table created on the line above is replaced by the result of
                        ' GlobalLimit().
                        dtGlobalLimit = GlobalLimit()


                        ' A GLimit of 100 skips the check. Otherwise the largest GlobalLimit value
                        ' is scaled by 100 before comparing, so a maximum of 0.35 gives 35, which
                        ' breaches a GLimit of 30 and exits before any table is touched.
                        If GLimit <> 100 And dtGlobalLimit.Compute("MAX(GlobalLimit)", "") * 100 > GLimit Then
                            MsgBox(strMsgGlobalLimitBreach, MsgBoxStyle.OkOnly, strMsgHdrGlobalLimitBreach)
                            Dim x As New CashGlobalLimit(GlobalLimit(), GLimit)
                            Exit Sub
                        End If

                        ' This runs before the tables are cleared below, so it still sees their
                        ' contents from the previous upload.
                        If breachMode Then
                            ManageApproved()
                        End If

                        ' Only rows are cleared and the schemas are kept, so every upload starts
                        ' from empty tables.
                        If Not IsNothing(PlacedTransDT) Then
                            PlacedTransDT.Rows.Clear()
                        End If

                        If Not IsNothing(PlacementDT) Then
                            PlacementDT.Rows.Clear()
                        End If

                        If Not IsNothing(BreachDT) Then
                            BreachDT.Rows.Clear()
                        End If

                        If Not IsNothing(DTTran) Then
                            DTTran.Rows.Clear()
                        End If

                        Dim qNewStockCode As String
                        Dim oRow As RS_RadarCash.DsProCshFo.FoCshPositionTrnRow
                        Dim newRow As Data.DataRow
                        Dim qStockCodeTemp As String
                        Dim dExchangeRSF As Double = 0

                        ' The default transaction code is replaced for each fund row further down.
                        strTrnCode = "RP"
                        qStockCodeTemp = ""
                        groupID = ""


                        ' A fund row that is already Placed, or that has a negative Total, aborts
                        ' the whole upload.
                        For j = 0 To GridView2.RowCount - 1
                            If GridView2.GetRowCellValue(j, "Placed") = True Then
                                MsgBox(strMsgPlacementAlreadyPlaced, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                                Exit Sub
                            End If
                            If GridView2.GetRowCellValue(j, "Total") < 0 Then
                                MsgBox(strMsgNegativePlacementNotAllow, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                                Exit Sub
                            End If
                        Next

                        ' Each group needs a counterparty and a maturity after the business date.
                        ' Its DatePlaced must lie after dtLazBizDate and no later than dtBizDate.
                        ' Both date failures show the same maturity message.
                        For k = 0 To GridView1.RowCount - 1


                            If GridView1.GetRowCellValue(k, "CPCode") = "" Then
                                MsgBox(strMsgSelectFI, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                                Exit Sub
                            End If

                            If GridView1.GetRowCellValue(k, "Maturity") <= dtBizDate Then
                                MsgBox(strMsgMaturity, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                                Exit Sub
                            End If
                            If GridView1.GetRowCellValue(k, "DatePlaced") > dtBizDate Or GridView1.GetRowCellValue(k, "DatePlaced") <= dtLazBizDate Then
                                MsgBox(strMsgMaturity, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                                Exit Sub
                            End If

                            ' Only the first counterparty record returned is used.
                            Dim qCounterPartyCode As String = FendarenServices.SDFCashService.GetCshCounterParty(GridView1.GetRowCellValue(k, "CPCode"))(0).CshCP
                            ' The stock code joins cash type, global currency and counterparty
                            ' with asterisks. For example, type X, currency C and counterparty P
                            ' give "X*C*P".
                            qNewStockCode = GridView1.GetRowCellValue(k, "CashType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + qCounterPartyCode

                            ' The built stock code must already exist in the security table, or
                            ' the upload stops and the code is shown.
                            If Not FendarenServices.UtilityService.CheckRecExist("qStockCode", qNewStockCode, "aaAAASecuritySdf", "") Then
                                MsgBox(strInvalidStockCode & qNewStockCode)
                                Exit Sub
                            End If

                        Next

                        For i = 0 To GridView2.RowCount - 1

                            ' The Breach flag is reset on every fund row before rebuilding,
                            ' including rows that are skipped below.
                            GridView2.SetRowCellValue(i, "Breach", False)

                            ' A fund row with a zero Total produces no placement, breach or
                            ' placed-transaction row.
                            If GridView2.GetRowCellValue(i, "Total") <> 0 Then

                                Dim dgIndex0 As Integer
                                ' The group row is matched on both PaymentEntity and Group, and
                                ' the last match wins. If nothing matches, dgIndex keeps the value
                                ' from the previous fund row, or 0 for the first one.
                                For dgIndex0 = 0 To GridView1.RowCount - 1
                                    If (GridView2.GetRowCellValue(i, "PaymentEntity") = GridView1.GetRowCellValue(dgIndex0, "PaymentEntity")) And _
                                       (GridView2.GetRowCellValue(i, "Group") = GridView1.GetRowCellValue(dgIndex0, "Group")) Then
                                        dgIndex = dgIndex0
                                    End If
                                Next

                                ' The settle group joins Group, PaymentEntity and DatePlaced
                                ' formatted as day/month/year with no separators between the
                                ' parts.
                                groupID = CStr(GridView1.GetRowCellValue(dgIndex, "Group")) & _
                                          CStr(GridView1.GetRowCellValue(dgIndex, "PaymentEntity")) & _
                                          Format(GridView1.GetRowCellValue(dgIndex, "DatePlaced"), "dd/MM/yyyy")

                                ' A cash type starting with "F" gets code FP; every other type
                                ' gets RP.
                                If Microsoft.VisualBasic.Left(GridView1.GetRowCellValue(dgIndex, "CashType"), 1) = "F" Then 'BC/LC
                                    strTrnCode = "FP"
                                Else
                                    strTrnCode = "RP" ' BNB/deposit
                                End If

                                counterPartyCost = FendarenServices.SDFCashService.GetCshCounterParty(GridView1.GetRowCellValue(dgIndex, "CPCode"))(0).CshCP
                                qStockCodeTemp = GridView1.GetRowCellValue(dgIndex, "CashType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + counterPartyCost
                                Dim rateTemp As String = GridView1.GetRowCellValue(dgIndex, "Rate")
                                ' Leading percent signs and spaces are removed, so " %3.5" becomes
                                ' "3.5" before it is parsed at the Rate assignment.
                                rateTemp = rateTemp.TrimStart("%", "  ")
                                Dim Exch1 As Integer = 0
                                ' The fund's FXSource value is converted implicitly to Integer and
                                ' passed as the last argument to the exchange-rate lookup.
                                Exch1 = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", GridView2.GetRowCellValue(i, "qFundCode").ToString, "")
                                ' The rate converts the fund currency to the stock currency on the
                                ' placement date.
                                dExchangeRSF = FendarenServices.UtilityService.GetExchangeRate(GridView1.GetRowCellValue(dgIndex, "DatePlaced"), FendarenServices.UtilityService.GetFundCurrency(GridView2.GetRowCellValue(i, "qFundCode")), FendarenServices.UtilityService.GetStockCurrency(qStockCodeTemp), 1, "F", 3, "", "", Exch1)

                                oRow = PlacementDT.NewFoCshPositionTrnRow
                                ' Each placement row takes a fresh run number from the "CSH"
                                ' sequence.
                                oRow.qCshTrnID = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                                oRow.qFundCode = GridView2.GetRowCellValue(i, "qFundCode")
                                oRow.qStockCode = qStockCodeTemp
                                oRow.qCPCode = GridView1.GetRowCellValue(dgIndex, "CPCode")
                                oRow.qCshType = GridView1.GetRowCellValue(dgIndex, "CashType")
                                oRow.qOrderBreachID = "N/A"
                                oRow.qTranMethod = 1
                                oRow.qTrnCode = strTrnCode
                                ' The percent is stored as a fraction, so "3.5" is stored as
                                ' 0.035.
                                oRow.Rate = CDec(CDbl(rateTemp) / 100)
                                oRow.MaturityPrinciple = CDec(GetRoundNum(GridView2.GetRowCellValue(i, "UnitFaceValue")))            '' Face value per unit
                                ' The rounded Total fills FaceValue and Cost as positive values
                                ' and both proceeds as negative values. A Total of 1000 gives Cost
                                ' 1000 and Proceed -1000.
                                oRow.FaceValue = CDec(GetRoundNum(GridView2.GetRowCellValue(i, "Total")))           '' Quantity
                                oRow.Cost = CDec(GetRoundNum(GridView2.GetRowCellValue(i, "Total")))
                                oRow.Proceed = CDec(GetRoundNum(GridView2.GetRowCellValue(i, "Total")) * -1)
                                oRow.LiquidityProceed = CDec(GetRoundNum(GridView2.GetRowCellValue(i, "Total")) * -1)
                                oRow.MaturityDate = GridView1.GetRowCellValue(dgIndex, "Maturity")
                                ' Pay, value and trade dates all take the group's DatePlaced.
                                oRow.PayDate = GridView1.GetRowCellValue(dgIndex, "DatePlaced")  ''valueDate with placementDate value
                                oRow.InterestRM = interestRM
                                oRow.ValueDate = GridView1.GetRowCellValue(dgIndex, "DatePlaced")
                                oRow.TradeDate = GridView1.GetRowCellValue(dgIndex, "DatePlaced")
                                oRow.Uploaded = "F"
                                oRow.SourceBankAccNo = GridView1.GetRowCellValue(dgIndex, "qBankAccNo")
                                oRow.SettleGroup = groupID
                                oRow.SettCurrency = FendarenServices.UtilityService.GetGlobalCurrency()
                                oRow.RolloverFlag = 0 'If new trade 0 : Rollover else 1
                                oRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                oRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                                oRow.FIDealer = GridView1.GetRowCellValue(dgIndex, "FIDealer")
                                oRow.Tenor = GridView1.GetRowCellValue(dgIndex, "Tenure")
                                oRow.ExchgRateSF = dExchangeRSF
                                ' The custodian is the fund's qCPCode from the fund table.
                                oRow.CustodianCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", oRow.qFundCode, "")
                                oRow.CustodianFee = 0
                                oRow.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                oRow.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                oRow.ErrDesc = ""
                                oRow.Remarks = GridView2.GetRowCellValue(i, "Remarks")
                                oRow.OmgeoFlag = "MF"
                                oRow.FoCshAccruedValuation = 1
                                PlacementDT.AddFoCshPositionTrnRow(oRow)

                                'add table breach
                                Dim drbr As RS_RadarCash.DsProCshFo.BreachDTRow = BreachDT.NewRow
                                ' Each breach row mirrors one placement row. Its qEventTrxID is
                                ' fund code plus group, so fund F01 in group G1 gives "F01G1".
                                drbr.qFundCode = oRow.qFundCode
                                drbr.qStockCode = oRow.qStockCode
                                drbr.Total = oRow.FaceValue
                                drbr.AvailableLimit = 0
                                drbr.qEventTrxID = oRow.qFundCode + GridView2.GetRowCellValue(i, "Group")
                                ' Approved and Notes come from the grid, so approvals entered
                                ' earlier travel with the rebuilt breach rows.
                                drbr.Approved = GridView2.GetRowCellValue(i, "Approved")
                                drbr.Notes = GridView2.GetRowCellValue(i, "Notes")
                                drbr.LimitType = ""
                                drbr.Updated = False
                                drbr.Breach = False

                                BreachDT.Rows.Add(drbr)

                                ' '' Rowchange
                                newRow = PlacedTransDT.NewRow
                                ' This records which fund and group pairs were included in this
                                ' upload.
                                newRow("qFundCode") = GridView2.GetRowCellValue(i, "qFundCode")
                                newRow("Group") = GridView1.GetRowCellValue(dgIndex, "Group")
                                PlacedTransDT.Rows.Add(newRow)

                            End If

                        Next

                        ' This runs only after every nonzero fund row has been added to the
                        ' tables. A passing limit check uploads, and a failing one shows the
                        ' breach message and opens breach handling.
                        If CashLimit() Then
                            UploadPlacement()
                        Else
                            MsgBox(strMsgCashBreach, MsgBoxStyle.Information, strMsgHdrCashBreach)
                            ManageBreach()
                        End If

                    End If
                Else
                    ' This is reached when any group row has a negative CashLeft.
                    MessageBox.Show("Bank Balace (Cash Left) less than zero!", "Notice", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show(MYLanguage.Str_MsgNoPlacementRecord)
            End If

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown. Throw keeps the original stack
            ' trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Start-of-day cash availability for all funds is fetched for the business date in the global
    ''' currency. It is copied into every GridView2 row with the same fund code, and rows without a
    ''' match keep their current value.
    ''' </summary>
    Private Sub UpdateCashAvailable()
        Dim dtLazBizDate As DateTime
        dtLazBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtLazBizDate = FendarenServices.UtilityService.GetWorkDay(dtLazBizDate, -1, g_CurrentCompanyID)

        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
        For k = 0 To GridView2.RowCount - 1
            For i = 0 To dtCsh.Rows.Count - 1
                If GridView2.GetRowCellValue(k, "qFundCode") = dtCsh(i).qFundCode Then
                    GridView2.SetRowCellValue(k, "TotalCashAvailable", dtCsh(i).CashAvailable)
                End If
            Next
        Next

    End Sub

    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick
        ' The breach form opens only in breach mode and only when breach rows exist. BreachDT is
        ' passed with the flag False.
        If BreachDT.Rows.Count > 0 And breachMode Then
            Dim x As New FrmCashBreachManagement(BreachDT, False)
        End If
    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        ' Only rows flagged New can be deleted, and only after the user confirms.
        If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "New") = True Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox(strMsgConfirmDeletePlacement, MsgBoxStyle.YesNo, strDeleteConfirmation) = MsgBoxResult.Yes Then
                    GridView2.DeleteSelectedRows()
                End If
            End If
        End If
    End Sub

    Private Sub GridView2_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView2.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Fund code and payment entity are locked on every row. The fund code is unlocked again
        ' for New rows, while PaymentEntity always stays locked in this grid.
        If view.FocusedColumn.FieldName = "qFundCode" Or view.FocusedColumn.FieldName = "PaymentEntity" Then
            e.Cancel = True
        End If
        If view.FocusedColumn.FieldName = "qFundCode" And view.GetRowCellValue(view.FocusedRowHandle, "New") = True Then
            e.Cancel = False
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "New") = True Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox(strMsgConfirmDeletePlacementGroup, MsgBoxStyle.YesNo, strDeleteConfirmation) = MsgBoxResult.Yes Then
                    Dim k As Integer
                    For k = 0 To GridView2.RowCount - 1
                        ' The matching rows are new fund rows with the same Group and
                        ' PaymentEntity as the focused group.
                        If GridView2.GetRowCellValue(k, "New") = True AndAlso (GridView2.GetRowCellValue(k, "Group") = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Group") And GridView2.GetRowCellValue(k, "PaymentEntity") = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "PaymentEntity")) Then
                            GridView2.DeleteRow(k)
                            ' DeleteRow shifts the later row handles, so k is set to -1 and the
                            ' Next step restarts the scan at 0. No later match is skipped.
                            k = -1
                        End If
                    Next
                    ' The group row is removed only after its fund rows are gone.
                    GridView1.DeleteSelectedRows()
                End If
            End If
        End If
    End Sub

    Private Sub GridView1_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView1.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' In the group grid, PaymentEntity can be edited only on rows flagged New.
        If view.FocusedColumn.FieldName = "PaymentEntity" Then
            e.Cancel = True
        End If
        If view.FocusedColumn.FieldName = "PaymentEntity" And view.GetRowCellValue(view.FocusedRowHandle, "New") = True Then
            e.Cancel = False
        End If
    End Sub

    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If gridView.FocusedColumn.FieldName = "qBankAccNo" Then
            Dim index As Integer = gridView.FocusedRowHandle
            Dim lookupEdit As LookUpEdit = CType(gridView.ActiveEditor, LookUpEdit)
            Dim strFIID As String = gridView.GetRowCellValue(index, "PaymentEntity")
            ' The bank account list is limited to accounts of the row's payment entity. Single
            ' quotes are doubled so the value stays inside the SQL string literal.
            lookupEdit.Properties.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" & Replace(strFIID, "'", "''") & "' ")
        End If
    End Sub

    Private Sub btnMaturity_Click(sender As Object, e As EventArgs) Handles btnMaturity.Click
        Try
            ' A new maturity control is created on every click and added to the main form under
            ' the settlement header.
            Dim ucMaturity As New UcRCOmnibusMaturity()
            FormRadarPortFolioMain.AddUC(ucMaturity, strScreenHdrOmnibusSettlement)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        Try
            ' The text converts implicitly to Integer, so non-numeric input throws before the grid
            ' is rebound and goes to the exception policy.
            BalanceMultiple = txtBalance.Text
            ' The grid is rebound with the new multiple only after the conversion on the line
            ' above succeeds.
            GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
