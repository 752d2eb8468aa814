' Records a bond impairment against one position history row, either as an unrealised impairment
' that carries only a new price or as a recovered impairment that carries units, proceeds,
' realised gain and cost. Init must run first: it stores the row that saving later reads, resets
' the inputs and picks the type. Changing the type enables the inputs that type uses. Save
' validates the inputs, then posts a back-dated transaction when the impairment date is before the
' business date, or otherwise calls RadarBondService.BondEVT directly. Errors go to
' ExceptionPolicy under "PresentationPolicy" and are rethrown only when it returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Public Class FormRBBndImpairment

    ''' <summary>
    ''' Set by Init and read by every save path, so saving before Init runs against Nothing.
    ''' </summary>
    Dim DRImpairBnd As FendarenServiceRef.RS_RadarBond.DsProGenBo.BoAAAPositionMstHstRow


    ''' <summary>
    ''' Item 0 must stay the unrealised caption and item 1 the recovered caption, because
    ''' CheckMadatory, the save handler and the type handler all branch on SelectedIndex 0 and 1.
    ''' This assumes the combo already holds at least two items.
    ''' </summary>
    Private Sub ApplyUIText()
        gcFreezeInfo.Text = MYLanguage.Hdr_BondImpairmentInfo
        Me.Text = MYLanguage.Hdr_BondImpairment
        LbTitle.Text = MYLanguage.Hdr_BondImpairment
        LbSubTitle.Text = MYLanguage.Str_ImpairDetail
        LblImpairmentType.Text = MYLanguage.Lbl_ImpairmentType
        LblImpairtmentDate.Text = MYLanguage.Lbl_ImpairtmentDate

        LblPrice.Text = MYLanguage.Lbl_Price
        LblUnitFaceValue.Text = MYLanguage.Lbl_UnitFaceValue

        LblProceed.Text = MYLanguage.Lbl_Proceed
        LblRealisedGain.Text = MYLanguage.Lbl_InterestReceived
        LblCost.Text = MYLanguage.Lbl_Cost

        cboType.Properties.Items(0) = MYLanguage.Str_UnrealisedImpairment
        cboType.Properties.Items(1) = MYLanguage.Str_RecoveredImpairment

        btnSaveImpair.Text = MYLanguage.Btn_Save
        btnSaveImpair.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SaveImpairment, MYLanguage.Stc_SaveImpairment)

        btnCancelImpair.Text = MYLanguage.Btn_Cancel
        btnCancelImpair.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CancelImpairment, MYLanguage.Stc_CancelImpairment)
    End Sub
    Public Sub Init(ByVal v_DRBond As FendarenServiceRef.RS_RadarBond.DsProGenBo.BoAAAPositionMstHstRow, ByVal v_bBackDated As Boolean)
        Try
            ' Captions are applied again on every call, so the subtitle suffix added below starts
            ' from the base text each time rather than piling up.
            ApplyUIText()

            DRImpairBnd = v_DRBond

            ' When this changes the selection, cboType_SelectedValueChanged enables the price
            ' input and disables the recovery inputs.
            cboType.SelectedIndex = 0

            CalcPrice.Value = 0
            CalcProceed.Value = 0
            CalcRealisedGain.Value = 0
            CalcUnit.Value = 0
            CalcCost.Value = 0

            ' The default date is the row's HistoryDate. If that is earlier than the business
            ' date, saving takes the back-dated path.
            dtpImpairDate.DateTime = v_DRBond.HistoryDate
            ' For example, master ID 12, fund F1 and stock S1 give "<subtitle> 12-F1-S1".
            LbSubTitle.Text = String.Format("{0} {1}-{2}-{3}", LbSubTitle.Text, v_DRBond.qMasterID, v_DRBond.qFundCode, v_DRBond.qStockCode)

        Catch ex As Exception
            ' When the policy returns False, the exception is swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSaveImpair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveImpair.Click
        Try
            ' A failed check has already shown its message, so the form stays open with nothing
            ' saved.
            If Not CheckMadatory() Then Return

            Dim v_dblNewUnit As Double = 0
            Dim v_dblNewPrice As Double = 0
            Dim v_dblNewProceed As Double = 0
            Dim v_dblNewRealisedGain As Double = 0
            Dim v_dblNewRealisedCost As Double = 0
            Dim v_strComment As String = ""
            ' The unrealised type sends only the entered price, with unit, proceed, gain and cost
            ' left at 0. The recovered type keeps the row's current price and sends the user's
            ' quantities.
            If cboType.SelectedIndex = 0 Then
                v_dblNewPrice = CalcPrice.Value
                v_strComment = "Unrealised Impairment"
            Else
                v_dblNewUnit = CalcUnit.Value
                v_dblNewPrice = DRImpairBnd.PriceCurr
                v_dblNewProceed = CalcProceed.Value
                v_dblNewRealisedGain = CalcRealisedGain.Value
                v_dblNewRealisedCost = CalcCost.EditValue
                v_strComment = "Recovered Impairment"
            End If

            With DRImpairBnd
                Dim v_strFundCur As String
                Dim v_strStockCur As String
                ' Only a date strictly before GetBoBizDate(0, 0) is back-dated. The same day or a
                ' later one goes to BondEVT.
                If dtpImpairDate.DateTime < UtilityService.GetBoBizDate(0, 0) Then
                    v_strStockCur = UtilityService.GetStockCurrency(.qStockCode)
                    v_strFundCur = UtilityService.GetFundCurrency(.qFundCode)
                    Dim v_dtBndTrading As DataTable = New DataTable
                    v_dtBndTrading.TableName = "ImpairDT"
                    ' The columns assigned below, such as qFundCode and ParcID, must exist in this
                    ' table, so it is filled by this call before NewRow.
                    RadarBondService.BndDTwithLimit(v_dtBndTrading, .qStockCode, "BX", 0, dtpImpairDate.DateTime, "A", False, False)

                    '-> New BackDated Bond Trading Impairment
                    Dim v_drNewBnd As DataRow
                    v_drNewBnd = v_dtBndTrading.NewRow
                    v_drNewBnd("qFundCode") = .qFundCode
                    v_drNewBnd("AllocateUnit") = v_dblNewUnit
                    v_drNewBnd("Proceed") = v_dblNewProceed
                    ' Cost is stored in MarketValue and realised gain in AccruedInt.
                    v_drNewBnd("MarketValue") = v_dblNewRealisedCost
                    v_drNewBnd("AccruedInt") = v_dblNewRealisedGain
                    v_drNewBnd("Adjustment") = 0
                    v_drNewBnd("BndBuyTrnID") = .qMasterID
                    v_drNewBnd("ParcID") = .ParcelID
                    v_drNewBnd("qInvType") = .qInvType
                    Dim v_iFXSource As Integer = 0
                    ' The fund's FXSource selects the source for the fund-to-stock currency rate
                    ' on the impairment date.
                    v_iFXSource = UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", .qFundCode, "")
                    v_drNewBnd("ExchangeRate") = UtilityService.GetExchangeRate(dtpImpairDate.DateTime, v_strFundCur, v_strStockCur, 1, "T", 2, "", "", v_iFXSource)
                    v_dtBndTrading.Rows.Add(v_drNewBnd)
                    ' The impairment date is passed for all three date arguments, along with the
                    ' chosen price and the type comment.
                    Call ProcessingService.BndSaveBackDatedTransactions(v_dtBndTrading, .qStockCode, "BX", dtpImpairDate.DateTime, dtpImpairDate.DateTime, dtpImpairDate.DateTime, .PurchaseYTM, "N/A", v_dblNewPrice, 0, 0, v_strComment, .LCD, .NCD, 0, 0, "", .MaturityDate)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Back Dated Bond Transaction Saved. Please roll Bond Valuation from " & dtpImpairDate.DateTime.ToString("dd-MMM-yyyy") & "!", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' The direct path passes units twice and proceeds twice. It uses the row's
                    ' stored ExchgRate instead of looking up a rate, and records the current
                    ' user's ID.
                    RadarBondService.BondEVT(.qMasterID, "", .qFundCode, .qStockCode, dtpImpairDate.DateTime, "BX", "", _
                    v_dblNewUnit, v_dblNewUnit, v_dblNewPrice, .PurchaseYTM, v_dblNewProceed, v_dblNewProceed, v_dblNewRealisedGain, _
                    dtpImpairDate.DateTime, dtpImpairDate.DateTime, dtpImpairDate.DateTime, "", .ParcelID, _
                    v_dblNewRealisedCost, _
                    "0", 0, UtilityService.GetBoBizDate(0, 0), SecurityManager.CurrentUser.U_ID, 0, "N/A", v_strComment, _
                        .LCD, .NCD, .ExchgRate, 0, 0, 0, 0, 0, .qInvType)

                End If
            End With
            ' Shown after either path, so a back-dated save shows two messages before the form
            ' closes.
            MsgBox(MYLanguage.Str_BondImpairmentdone, MsgBoxStyle.Information, MYLanguage.Str_Done)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failed check after showing its message. Type 0 needs a price
    ''' above 0. Type 1 needs units and proceeds above 0, while gain and cost are not checked.
    ''' Because the result starts as False, a swallowed exception also returns False.
    ''' </summary>
    Private Function CheckMadatory() As Boolean
        Try
            CheckMadatory = False
            Select Case cboType.SelectedIndex
                Case 0 'unrealised
                    If CalcPrice.Value <= 0 Then
                        MsgBox(MYLanguage.Str_InvalidPriceContent, MsgBoxStyle.Critical, MYLanguage.Str_InvalidPrice)
                        Exit Function
                    End If
                Case 1 'recovered
                    If CalcUnit.Value <= 0 Then
                        MsgBox(MYLanguage.Str_InvalidUFVContent, MsgBoxStyle.Critical, MYLanguage.Str_InvalidUFV)
                        Exit Function
                    End If
                    If CalcProceed.Value <= 0 Then
                        MsgBox(MYLanguage.Str_InvalidProceedContent, MsgBoxStyle.Critical, MYLanguage.Str_InvalidProceed)
                        Exit Function
                    End If
            End Select
            CheckMadatory = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub cboType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedValueChanged
        Try
            'For unrealised , get user input for price, for recover impairment,  get user input for unit, proceed, realised gain
            If sender.selectedindex = 0 Then
                EnableCtl(New Object() {CalcUnit, CalcProceed, CalcRealisedGain, CalcCost}, False)
                EnableCtl(New Object() {CalcPrice, dtpImpairDate, cboType}, True)
            Else
                EnableCtl(New Object() {CalcPrice}, False)
                EnableCtl(New Object() {CalcUnit, CalcProceed, CalcRealisedGain, dtpImpairDate, cboType, CalcCost}, True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each object's enabled property is set late-bound. A Nothing array is ignored.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj() As Object, ByVal v_bEnabled As Boolean)
        If IsNothing(v_arObj) Then Return
        For Each obj As Object In v_arObj
            obj.enabled = v_bEnabled
        Next
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub btnCancelImpair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelImpair.Click
        Me.Close()
    End Sub
End Class
