' Drives the currency-pair, hedge-currency and Save/Edit/New parts of a currency forward deal
' control. Choosing a pair fills both currency lists, and choosing the hedge currency sets the
' settled currency to the other half of the pair and copies both into the read-only currency
' boxes. Save chooses between SaveForwardDeal and UpdateFWDDeal from cmbTrnType and the button
' caption, then resets with Init. Edit loads the first row picked in a listing dialog into the
' controls and switches the form to update mode. The shared flags bLoad and bNew, and the DTGrid
' table, link these handlers.
Imports System.Math
Imports FendarenServiceRef
Imports FendarenCommonLib.ClassCommonLib


Partial Public Class UcRPCurrencyForwardBO
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub cmbCurrPair_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrPair.EditValueChanged
        Try

            ' Dependent lists and currency boxes are cleared first so no currency from the
            ' previous pair survives; an empty pair leaves them all cleared.
            cmbHedgeCurr.Properties.Items.Clear()
            cmbSettledCurr.Properties.Items.Clear()
            cmbHedgeCurr.Text = ""
            cmbSettledCurr.Text = ""
            txtSettleCur.Text = ""
            txtHedgeCur.Text = ""
            txtCloseRefSettCur.Text = ""
            txtRefSettCur.Text = ""

            If cmbCurrPair.Text <> "" Then

                Dim StrDesCurr As String
                Dim StrCurr1 As String
                Dim StrCurr2 As String
                ' The pair's description comes from the utility service, and its "/"-separated
                ' parts 1 and 2 become the only choices for both the hedge and the settled
                ' currency.
                StrDesCurr = FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", cmbCurrPair.Text, "")
                StrCurr1 = GetParam(StrDesCurr, "/", 1).ToString
                StrCurr2 = GetParam(StrDesCurr, "/", 2).ToString

                cmbHedgeCurr.Properties.Items.Add(StrCurr1)
                cmbHedgeCurr.Properties.Items.Add(StrCurr2)
                cmbSettledCurr.Properties.Items.Add(StrCurr1)
                cmbSettledCurr.Properties.Items.Add(StrCurr2)


                ' Only a new deal on the open side gets its hedge tag key defaulted to the pair
                ' value.
                If rgOpenClose.SelectedIndex = 0 And bNew Then
                    txtHedgeTagKey.Text = cmbCurrPair.EditValue
                End If

                ' bLoad is True while btnEdit_Click fills the form, so amounts loaded from a
                ' stored deal are not zeroed; a pair change made by the user resets face value and
                ' prices.
                If bLoad = False Then
                    CalcFaceValue.Value = 0

                    CalcListRefPrice.Value = 0
                    calcRefSettleAmt.Value = 0
                End If

            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed and the handler ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' Unlike the pair handler, this splits cmbCurrPair.Text itself. Example: with parts A and B
    ''' and hedge A, settled becomes B and the settle, reference and close reference boxes show B. A
    ''' hedge value that matches neither part changes nothing.
    ''' </summary>
    Private Sub cmbCurrency_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHedgeCurr.EditValueChanged

        Try

            Dim StrDesCurr As String
            Dim StrCurr1 As String
            Dim StrCurr2 As String
            If cmbCurrPair.Text <> "" Then

                StrDesCurr = cmbCurrPair.Text
                StrCurr1 = GetParam(StrDesCurr, "/", 1).ToString
                StrCurr2 = GetParam(StrDesCurr, "/", 2).ToString

                If cmbHedgeCurr.EditValue = StrCurr1 Then
                    cmbSettledCurr.EditValue = StrCurr2
                    txtHedgeCur.Text = StrCurr1
                    txtRefSettCur.Text = StrCurr2
                    txtCloseRefSettCur.Text = StrCurr2
                    txtSettleCur.Text = StrCurr2

                ElseIf cmbHedgeCurr.EditValue = StrCurr2 Then
                    cmbSettledCurr.EditValue = StrCurr1
                    txtHedgeCur.Text = StrCurr2
                    txtRefSettCur.Text = StrCurr1
                    txtCloseRefSettCur.Text = StrCurr1
                    txtSettleCur.Text = StrCurr1
                End If

                ' txtCurr1 and txtCurr2 are filled only once both sides of the pair are chosen.
                If cmbHedgeCurr.EditValue <> "" And cmbSettledCurr.EditValue <> "" Then
                    txtCurr1.Text = cmbHedgeCurr.Text
                    txtCurr2.Text = cmbSettledCurr.Text
                End If

            End If

            ' SetValCode and VetoChecking run even when no pair is selected.
            SetValCode()

            VetoChecking()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Index 0 is the new-deal path and index 1 the path that btnEdit_Click selects. A
            ' failed save or update exits before Init, so the user's entries stay on screen. A
            ' caption that does not match the mode skips the call but still runs Init.
            If cmbTrnType.SelectedIndex = 0 Then
                If btnSave.Text = StrModeSave Then
                    If SaveForwardDeal() = False Then Exit Sub
                End If

            Else
                If btnSave.Text = StrModeUpdate Then
                    If UpdateFWDDeal() = False Then Exit Sub
                End If
            End If

            Init()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try

            Dim strStock, ClientRegion, ClientType As String
            strStock = ""
            ClientRegion = ""
            ClientType = ""

            ' The listing dialog returns the chosen transactions. Nothing or an empty table is
            ' treated as a cancel, and the cursor is restored before leaving.
            Dim objMatTrnListing As New FormFWDTrnListing
            DTGrid = New DataTable

            Me.Cursor = Cursors.WaitCursor
            objMatTrnListing.Initialize()
            objMatTrnListing.ShowDialog()
            DTGrid = objMatTrnListing.ReturnSelectedTran()
            objMatTrnListing.Dispose()

            If DTGrid Is Nothing Then
                Me.Cursor = Cursors.Default
                Exit Sub
            ElseIf DTGrid.Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Init clears the form before bLoad is raised, so the loading steps below are not
            ' undone by the reset.
            Init()

            bLoad = True

            ' Code "WO" loads the deal on the open side with its face value as stored and prices
            ' editable. Any other code loads it on the close side with the sign flipped (stored
            ' -500000 shows 500000), prices read-only, and an accounting date no earlier than
            ' PurchaseDate.
            If DTGrid(0)("qTrnCode") = "WO" Then
                rgOpenClose.SelectedIndex = 0
                CalcFaceValue.EditValue = DTGrid(0)("UnitFaceValue")

                CalcListWSPrice.Properties.ReadOnly = False
                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow
                CalcListRefPrice.Properties.ReadOnly = False
                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow

                txtHedgeTagKey.Enabled = True
                txtValCode.Enabled = True
                chkValCode.Enabled = True
                chkDeliverFX.Enabled = False
                txtOpenRefNo.Visible = False
                lblOpenRefNo.Visible = False
            Else
                rgOpenClose.SelectedIndex = 1
                CalcFaceValue.EditValue = (DTGrid(0)("UnitFaceValue")) * -1
                btnSave.Enabled = True

                CalcListWSPrice.Properties.ReadOnly = True
                CalcListWSPrice.BackColor = Color.White
                CalcListRefPrice.Properties.ReadOnly = True
                CalcListRefPrice.BackColor = Color.White

                txtHedgeTagKey.Enabled = False
                txtValCode.Enabled = False
                chkValCode.Enabled = False
                chkDeliverFX.Enabled = True
                txtOpenRefNo.Visible = True
                lblOpenRefNo.Visible = True
                dtpAccDate.Properties.MinValue = DTGrid(0)("PurchaseDate")
            End If


            gcRevDetails.Visible = True
            ' Reversal dates may not fall before the deal's accounting date.
            dtpRevDate.Properties.MinValue = DTGrid(0)("AccDate")
            dtpRevAccDate.Properties.MinValue = DTGrid(0)("AccDate")

            cmbFundCode.SetMyValue(DTGrid(0)("qFundCode").ToString)
            cmbFI.SetMyValue(DTGrid(0)("qCPCode").ToString)
            dtpTradeDate.DateTime = DTGrid(0)("TradeDate")
            dtpAccDate.DateTime = DTGrid(0)("AccDate")
            dtpSpotDate.DateTime = DTGrid(0)("PayDate")

            dtpMaturityDate.DateTime = DTGrid(0)("MaturityDate")
            dtpFixDate.DateTime = DTGrid(0)("NCD")

            CalcListRefPrice.Value = DTGrid(0)("fTranRefPrice")
            CalcOriRefPrice.Value = DTGrid(0)("fTranRefPrice")
            CalcListWSPrice.Value = DTGrid(0)("WSPrice")
            CalcExRateBnk.Value = CDec(DTGrid(0)("TranPrice"))
            CalcExRateClient.Value = DTGrid(0)("TranPrice")
            CalcSettleBnkAmt.Value = DTGrid(0)("WSSettledValue")
            CalcSettledAmt.Value = DTGrid(0)("SCNetProceed")
            CalcWSProfit.Value = DTGrid(0)("WSProfit")

            ' The stock code is split on "*". Parts 2 and 3 are the two currencies, and part 4
            ' fills the cmbFI text and txtCshCP.
            strStock = DTGrid(0)("qStockCode").ToString
            cmbFI.Text = GetParam(strStock, "*", 4)
            txtCurr1.Text = GetParam(strStock, "*", 2)
            txtCurr2.Text = GetParam(strStock, "*", 3)
            txtCshCP.Text = GetParam(strStock, "*", 4)

            txtGroupID.Text = DTGrid(0)("qEventTrxID").ToString
            txtMasterID.Text = DTGrid(0)("qMasterID").ToString
            txtParcelID.Text = DTGrid(0)("ParcelID").ToString
            txtMasterBuyID.Text = DTGrid(0)("MasterBuyID").ToString

            ' The pair is set before the hedge and settled text because a pair change clears both
            ' lists and boxes. bLoad keeps that change from zeroing the loaded amounts.
            cmbCurrPair.SetMyValue(FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", strStock, ""))
            cmbHedgeCurr.Text = GetParam(strStock, "*", 2).ToString
            cmbSettledCurr.Text = DTGrid(0)("SettCurrency")

            ' ClientRegion and ClientType are passed in empty and shown afterward.
            SetClientInfo(DTGrid(0)("qFundCode"), ClientRegion, ClientType)
            txtClientRegion.Text = ClientRegion
            txtClientType.Text = ClientType

            txtHedgeTagKey.Text = DTGrid(0)("qEvtDeclareID")
            txtValCode.Text = DTGrid(0)("ValCode")
            txtRefNo.Text = DTGrid(0)("ContractNote")
            txtOpenRefNo.Text = DTGrid(0)("ContractNote")
            rtbRemarks.Text = DTGrid(0)("Remarks")
            ' Only a CrossTrade value of 1 checks the box.
            chkDeliverFX.Checked = IIf(DTGrid(0)("CrossTrade") = 1, True, False)
            Me.Cursor = Cursors.Default

            ' The pair, hedge currency and FI are locked so a loaded deal keeps its currencies.
            ' The update caption and cmbTrnType index 1 route the next Save to UpdateFWDDeal, and
            ' bLoad is cleared last.
            EnableCtrl(objClose, True)
            cmbFI.Enabled = False
            cmbCurrPair.Enabled = False
            cmbHedgeCurr.Enabled = False

            btnSave.Text = StrModeUpdate
            btnReverse.Enabled = True
            rgOpenClose.Enabled = False
            gcRevDetails.Visible = True
            cmbTrnType.SelectedIndex = 1
            bLoad = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            ' The cursor is reset only when the exception is not rethrown.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' New returns the form to its initial state through Init alone.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
