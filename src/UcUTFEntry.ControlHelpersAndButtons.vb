' Supports an order entry screen for fund purchase and redemption orders. It maps combo box text
' to transaction codes, resets the entry fields and their mirrored numeric fields, and fills
' lookup combos through LoadCmb. It also validates redemption amounts against the holdings that
' CheckRedemptionUnis leaves in dCheckTotalUnit and dCheckTotalValue. Service lookups run only
' while bCalc is True and the account, agent or fund code they need is non-empty. Every handler
' that traps exceptions passes them to ExceptionPolicy with "PresentationPolicy" and rethrows only
' when the policy returns True.
Imports Common
Imports ObreRo.Utility
Imports FendarenServiceRef
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ObreRo.Utility_ist
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.DXErrorProvider.DXExtendedErrorProvider
Imports FendarenControls
Imports FendarenCommonLib
Imports Newtonsoft.Json
Imports System.Runtime.CompilerServices
Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "ENQUIRY"
    '********** Enquiry Related Start **********

    Private Function GetComboValue(ByVal sender As Object) As String
        ' The result starts empty, so an unmatched tag or value returns "". For example, a "TRN"
        ' combo showing "purchase" gives "UP", and a "STM" combo showing "XX" gives "".
        Dim sResult As String = ""

        ' sender is late-bound, so any editor exposing Properties.Tag and EditValue works here.
        ' UCase below makes the value match case-insensitive.
        Select Case sender.Properties.Tag
            Case "TRN"
                Select Case UCase(sender.EditValue)
                    Case "PURCHASE"
                        ' Purchase maps to "UP" and redeem to "US", the same codes SetSettDate and
                        ' GetEPFTrnCode use for SelectedIndex 0 and 1 of cmbTrnCode.
                        sResult = "UP"
                    Case "REDEEM"
                        sResult = "US"
                End Select
            Case "STM"
                Select Case UCase(sender.EditValue)
                    Case "NA"
                        sResult = "NA"
                    Case "RI"
                        sResult = "RI"
                    Case "CQ"
                        sResult = "CQ"
                    Case "BI"
                        sResult = "BI"
                End Select
        End Select

        Return sResult

    End Function

#End Region

#Region "VALIDATION"

    ''' <summary>
    ''' Validation errors are cleared and Save is disabled before Initialise runs. The enquiry
    ''' cheque fields and totals are cleared next, and the order grid is rebuilt last.
    ''' </summary>
    Private Sub ResetScreen()
        Try

            ' objValidate is the array of controls whose errors are cleared from DxValidateOrder.
            RemoveControlValidateError(objValidate)

            btnSave.Enabled = False

            Initialise()

            txtChequeNo.Text = ""
            txtEChequeNo.Text = ""
            calcETotalUnits.Value = 0
            calcETotalAmount.Value = 0

            gcOrderList.DataSource = Nothing
            ' The data source is set to Nothing first, so LoadOrder binds a fresh source rather
            ' than keeping the old rows.
            LoadOrder()

        Catch ex As Exception
            ' Returning False means the policy has dealt with the exception and the screen carries
            ' on; True rethrows it to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Enabled is set through late binding, so an element without that property throws part way
    ''' through, and the elements after it are left unchanged.
    ''' </summary>
    Private Sub ControlsEnable(ByVal v_ControlsObj() As Object, ByVal v_bEnable As Boolean)
        Try
            For Each objControl As Object In v_ControlsObj
                objControl.Enabled = v_bEnable
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub RemoveControlValidateError(ByVal v_objControl() As Object)
        Try
            For Each objControl As Object In v_objControl
                Dim o As Object = objControl
                ' Each control's error is removed from the DxValidateOrder provider one by one.
                DxValidateOrder.RemoveControlError(o)
            Next


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' r_bPass is reset to True first, so it turns False only when a check fails. The checks apply
    ''' only when cmbTrnCode is on index 1 (redeem). Any v_sType other than "VALUE" or "UNIT" passes
    ''' without recalculating charges.
    ''' </summary>
    Private Sub CheckUnitNValueRedeem(ByVal v_sType As String, Optional ByRef r_bPass As Boolean = True)
        Try
            r_bPass = True
            Select Case v_sType
                Case "VALUE"
                    ' Math.Abs lets the check hold whatever the sign of dProceed. With
                    ' dCheckTotalValue 1000 and dProceed -1200, the result is 1200 > 1000, so the
                    ' field is zeroed, the warning shows and CalcCharges is skipped.
                    If (Math.Abs(dProceed) > dCheckTotalValue) And cmbTrnCode.SelectedIndex = 1 Then
                        calcProceed.Value = 0
                        dProceed = 0
                        MessageBox.Show("Redeem value cannot be greater than total holding values!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        r_bPass = False
                        Exit Sub
                    End If
                    ' Charges are recalculated only after the value has passed the holding check.
                    CalcCharges(False)
                Case "UNIT"
                    If (Math.Abs(dOrderUnit) > dCheckTotalUnit) And cmbTrnCode.SelectedIndex = 1 Then
                        calcOrderUnits.Value = 0
                        dOrderUnit = 0
                        r_bPass = False
                        MessageBox.Show("Redeem units cannot be greater than total holding units!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' dCheckTotalUnit is 0 when there are no holdings, or when CheckRedemptionUnis
                    ' found an unsaved full redemption for the same fund, account and agent. In
                    ' either case a second full redemption is refused and unticked.
                    If dCheckTotalUnit = 0 And chkFullRedeem.Checked = True And cmbTrnCode.SelectedIndex = 1 Then
                        chkFullRedeem.Checked = False
                        dOrderUnit = 0
                        r_bPass = False
                        MessageBox.Show("Units Fully Redeem!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    CalcCharges(False)
            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "SET CONTROLS"

    ''' <summary>
    ''' Each editor and the module-level double that mirrors it are zeroed together, so later charge
    ''' calculations do not read values left over from the previous order. The rate text boxes get
    ''' the formatted string "0.00%" rather than a number.
    ''' </summary>
    Private Sub ResetCalcEditControl()
        Try
            calcProceed.Value = 0
            calcOrderUnits.Value = 0
            calcOrderPrice.Value = 0

            calcUpfChargeRate.Value = 0
            txtCpgUpFrontRate.Text = Format(0, "0.00%")
            calcUpfChargeAmt.Value = 0
            txtActualUpfRate.Text = Format(0, "0.00%")
            txtActualCommRate.Text = Format(0, "0.00%")
            calcUpfRebate.Value = 0
            txtBaseCommRate.Text = Format(0, "0.00%")
            txtCpgCommRate.Text = Format(0, "0.00%")
            calcBaseCommAmt.Value = 0
            calcCommAdj.Value = 0
            calcBankCharges.Value = 0
            calcNetInvAmt.Value = 0
            CalcUpfrontGSTAmt.Value = 0

            dProceed = 0
            dUpFrontAmount = 0
            dCpgUpFrontAmt = 0
            dCommAmount = 0
            dCpgCommAmt = 0
            dUpfrontRebate = 0
            dCommAdj = 0
            dOrderUnit = 0
            dBankCharges = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Matching rows are added onto the ByRef totals, which are never zeroed here, so the caller
    ''' must pass in zeros. For example, two rows with the cheque number and net proceeds 100 and 50
    ''' add 150 to r_dTotAmount.
    ''' </summary>
    Private Sub GetAmountByChequeNo(ByVal v_sChequeNo As String, ByRef r_dTotUnit As Double, ByRef r_dTotAmount As Double)
        Try
            With gvOrderList
                For i As Integer = 0 To .RowCount - 1
                    ' The cell is compared as an Object to the cheque number string, which makes
                    ' it a late-bound comparison.
                    If .GetRowCellValue(i, gccSettleReconKey) = v_sChequeNo Then
                        r_dTotAmount = r_dTotAmount + .GetRowCellValue(i, gccNetProceed)
                        r_dTotUnit = r_dTotUnit + .GetRowCellValue(i, gccOrderUnits)
                    End If
                Next
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The campaign combo is set from the service, using the trade date and agent, only when an
    ''' agent is chosen and bCalc is True.
    ''' </summary>
    Private Sub GetActiveCampaignCode()
        If sAgentcode <> "" And bCalc Then
            cmbCampaignCode.SetMyValue(FendarenServices.RadarUTFService.GetAtiveCampaignCode(CDate(dtpTradeDate.EditValue), sAgentcode))
        End If
    End Sub
    ''' <summary>
    ''' The agent code is read from the AgentCode column of the fund record for the current account
    ''' code.
    ''' </summary>
    Private Sub SetAgentCode()
        If sAccountcode <> "" And bCalc Then
            cmbAgentCode.SetMyValue(FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", sAccountcode, ""))
        End If
    End Sub

    ''' <summary>
    ''' The bank account combo is set to the account's default bank account from the service.
    ''' </summary>
    Private Sub SetBankAccNo()
        If sAccountcode <> "" And bCalc Then
            cmbBankAccNo.SetMyValue(FendarenServices.RadarUTFService.GetDefBankAccNo(sAccountcode))
        End If
    End Sub

    ''' <summary>
    ''' "UP" is the default code and switches to "US" for redemptions. The EPF code is looked up
    ''' only when the account's EPFFlag reads exactly "True", and the field is cleared otherwise.
    ''' When the guard fails, the field is left as it was.
    ''' </summary>
    Private Sub GetEPFTrnCode()
        Dim sTRNUp As String = "UP"

        If sAccountcode <> "" And bCalc Then
            If FendarenServices.UtilityService.GetDesc("EPFFlag", "aaAAAFundSdfExt", "qFundCode", sAccountcode, "") = "True" Then
                If cmbTrnCode.SelectedIndex = 1 Then
                    sTRNUp = "US"
                End If
                txtEPFTransactionCode.Text = FendarenServices.UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", sTRNUp, "")
            Else
                txtEPFTransactionCode.Text = ""
            End If


        End If

    End Sub

    ''' <summary>
    ''' The available holdings come from the first row the service returns. The units and gross
    ''' proceeds of matching unsaved ("NEW") redemption rows in the grid are then added to them. If
    ''' any such row is a full redemption, both totals are forced to 0. The results feed
    ''' CheckUnitNValueRedeem.
    ''' </summary>
    Private Sub CheckRedemptionUnis()
        Dim dt As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable

        dt = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpTradeDate.DateTime, sAccountcode, sFundCode, txtOrderID.Text, sAgentcode, g_CurrentCompanyID)

        Dim dtOrder As New DataTable
        ' This relies on gcOrderList.DataSource being a DataTable that has the columns used in the
        ' filters below.
        dtOrder = gcOrderList.DataSource

        Dim dUnit, dValue As Object
        Dim iCount As Integer = 0
        Dim dNewOrderRedeemUnit As Double = 0
        Dim dNewOrderRedeemValue As Double = 0

        ' Compute returns DBNull when no rows match, which is why the results are held as Object
        ' and tested before use.
        dUnit = dtOrder.Compute("SUM(TranUnit)", "qUTFTrnID = 'NEW' And qStockCode = '" & sFundCode & "' And qFundCode = '" & sAccountcode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode = 'US'")
        dValue = dtOrder.Compute("SUM(GrossProceed)", "qUTFTrnID = 'NEW' And qStockCode = '" & sFundCode & "' And qFundCode = '" & sAccountcode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode = 'US'")
        iCount = dtOrder.Select("qUTFTrnID = 'NEW' And qStockCode = '" & sFundCode & "' And qFundCode = '" & sAccountcode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode = 'US' And FullRedemption = True").Count

        If dUnit IsNot DBNull.Value Then
            dNewOrderRedeemUnit = dUnit
        End If
        If dValue IsNot DBNull.Value Then
            dNewOrderRedeemValue = dValue
        End If

        If dt.Rows.Count > 0 Then
            If iCount > 0 Then
                dCheckTotalUnit = 0
                dCheckTotalValue = 0
            Else
                ' For example, a service TotalUnits of 500 plus unsaved matching rows summing 100
                ' units gives dCheckTotalUnit 600.
                dCheckTotalUnit = CDbl(dt(0).TotalUnits) + dNewOrderRedeemUnit
                dCheckTotalValue = dt(0).TotalValues + dNewOrderRedeemValue
            End If

        Else
            ' With no holdings row from the service, nothing can be redeemed, even when unsaved
            ' rows exist.
            dCheckTotalUnit = 0
            dCheckTotalValue = 0
        End If

        ' The remarks list is rebuilt each time, with units shown to 4 decimals and value to 2.
        ListRemarks.Items.Clear()
        ListRemarks.Items.Add(sAccountcode & " - " & sFundCode & " - " & sAgentcode & ":")

        ListRemarks.Items.Add("Total Units Available: " & FormatNumber(dCheckTotalUnit, 4))
        ListRemarks.Items.Add("Total Value Available: " & FormatNumber(dCheckTotalValue, 2))

    End Sub

    ''' <summary>
    ''' iUpfrCalMethod changes only when exactly one security row comes back. With zero or several
    ''' rows it keeps its previous value.
    ''' </summary>
    Private Sub GetUpFrCalMethod()
        If sFundCode <> "" Then
            Dim dt As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
            dt = FendarenServices.RadarUTFService.getUTFSecurity(sFundCode)
            If dt.Rows.Count = 1 Then
                iUpfrCalMethod = dt(0).UpFrontCalcMethod
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both dates start at the value date. A redemption with a fund code, or a purchase with an
    ''' agent code, replaces them with service dates, where the last argument is 1 for the actual
    ''' date and 0 for the expected one. The user is warned when the two differ.
    ''' </summary>
    Private Sub SetSettDate()
        If bCalc Then
            Dim dActual As Date = CDate(dtpValueDate.EditValue)
            Dim dExpected As Date = CDate(dtpValueDate.EditValue)

            If sFundCode <> "" And cmbTrnCode.SelectedIndex = 1 Then
                dActual = FendarenServices.RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, "US", dtpValueDate.EditValue, 1)
                dExpected = FendarenServices.RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, "US", dtpValueDate.EditValue, 0)
            End If

            If sAgentcode <> "" And cmbTrnCode.SelectedIndex = 0 Then
                dActual = FendarenServices.RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, "UP", dtpValueDate.EditValue, 1)
                dExpected = FendarenServices.RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, "UP", dtpValueDate.EditValue, 0)
            End If
            dtpExpSettleDate.EditValue = dExpected
            dtpActualSettle.EditValue = dActual
            If Not dExpected = dActual Then
                MessageBox.Show("Actual Settlement Date Changed based on Maximum Settlement Date Rule!", "Settlement Date Check!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

#End Region

#Region "COMBO BOX CONTROL"

    ''' <summary>
    ''' The combo's Name chooses the lookup source, and v_sKey is passed through as the search key.
    ''' An unrecognised name loads nothing.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            With v_ObjCmb
                Select Case v_ObjCmb.Name
                    Case "cmbFundCode"
                        ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbAgentCode"
                        ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbAccountCode"
                        ModClientUtility.QuickCMBLoad("UTFFUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbEFundCode"
                        ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbEAgentCode"
                        ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbEAccountCode"
                        ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbCampaignCode"
                        ' Only the campaign lookup passes 1 as the last argument; all the others
                        ' pass 0.
                        ModClientUtility.QuickCMBLoad("CAMPAIGNSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                    Case "cmbBankAccNo"
                        ' The bank account list is filtered to the current account code, with
                        ' single quotes doubled so the value stays inside the SQL literal.
                        ModClientUtility.QuickCMBLoad("UTF_BANKACCNO", v_ObjCmb, v_sKey, "B.qFundCode = '" & Replace(sAccountcode, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbSettleMethod"
                        ModClientUtility.QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'SettleMethod'", Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbPRSContributeType"
                        ModClientUtility.QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'PRSContribType'", Nothing, Nothing, Nothing, 0, 0)
                    Case "cmbCPCode"
                        ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                End Select

            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Pressing the Close button reloads the full list with an empty key and opens the popup.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
                Dim sCmb As Object = sender.Name
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text the user typed that is not in the list becomes the search key, so the list is reloaded
    ''' filtered by it and then shown.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_Spin(sender As Object, e As SpinEventArgs)
        Try
            ' Marking the spin as handled stops spin input from stepping the combo's selection.
            e.Handled = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "BUTTON CLICK"

    ''' <summary>
    ''' The grid is cleared and reloaded before Initialise runs, the reverse of the order used in
    ''' ResetScreen.
    ''' </summary>
    Private Sub btnEnquiry_Click(sender As System.Object, e As System.EventArgs) Handles btnEnquiry.Click
        Try
            gcOrderList.DataSource = Nothing
            LoadOrder()

            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both date editors and tells them apart by their upper-cased control name.
    ''' </summary>
    Private Sub dtpEDate_EditValueChanged(sender As Object, e As System.EventArgs) Handles dtpEEndDate.EditValueChanged, dtpEStartDate.EditValueChanged
        Try
            Select Case UCase(sender.Name)
                Case "DTPESTARTDATE"
                    dtStartDate = dtpEStartDate.DateTime
                Case "DTPEENDDATE"
                    dtEndDate = dtpEEndDate.DateTime
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The order ID "NEW" is the value CheckRedemptionUnis later sends to the redemption holdings
    ''' service. The value date starts equal to the business date.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Initialise()

            btnSave.Enabled = False

            dtpTradeDate.EditValue = g_dtBizDate
            dtpValueDate.EditValue = dtpTradeDate.EditValue
            txtOrderID.EditValue = "NEW"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' ResetScreen also sets the data source to Nothing before LoadOrder, so the grid is
            ' cleared once here and once in the reset itself.
            gcOrderList.DataSource = Nothing
            ResetScreen()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


#End Region

End Class
