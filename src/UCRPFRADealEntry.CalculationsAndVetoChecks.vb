' Holds the per-row calculations, allocation checks and veto checks of the FRA deal entry control.
' Grid edits reach ViewCellValue, which re-runs the veto check and fetches a fund-to-settlement
' exchange rate when a fund code changes, and recomputes WS profit when price or face value
' changes. In mode "B", changes to counterparty, settlement currency, float index or month rebuild
' txtStockCode; its change event then refreshes veto results on every grid row, and the valuation
' code is rebuilt from stock code, end period and fix rate. The class fields sTrnMode, sTrnCode,
' sFixFloat, sCshCP and bVeto are shared by these routines and decide which branch each one takes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Partial Public Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    '----------------------------------------------------------------------------
    Private Sub ViewCellValue(ByVal v_GridView As GridView, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim drFR As DataRow
        drFR = v_GridView.GetFocusedDataRow
        Dim DTgrid As DataTable
        DTgrid = CType(gcFRA.DataSource, DataTable)
        ' Runs only when the fund code column was edited and the new code is non-empty; "And"
        ' evaluates both sides, so drFR must not be Nothing here.
        If e.Column.FieldName = "qFundCode" And drFR.Item("qFundCode").ToString <> "" Then
            Dim sVetoErr As String
            sVetoErr = ""
            ' Outside mode "B" VetoChecking skips the limit engine, so the row gets Veto True and
            ' an empty VetoErr.
            drFR.Item("Veto") = VetoChecking(CType(drFR.Item("qFundCode"), String), txtStockCode.Text, sVetoErr)
            drFR.Item("VetoErr") = sVetoErr

            Dim sFundCurr As String
            sFundCurr = UtilityService.GetFundCurrency(drFR.Item("qFundCode"))
            Dim iLocal As Integer = 0
            ' The fund's FXSource value from aaAAAFundSdf is passed as the last argument of
            ' GetExchangeRate below.
            iLocal = UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", drFR.Item("qFundCode").ToString, "")
            ' The rate runs from the fund's currency to the settlement currency, taken at the
            ' accounting date.
            drFR.Item("ExchgRateSF") = UtilityService.GetExchangeRate(dtpAccDate.DateTime, sFundCurr, cmbSettCurr.EditValue, 1, "T", FendarenServiceEnum.FendarenDealType.FXDeal, "", "", iLocal)
            ' A zero rate is stored as 1, so a rate lookup that returns 0 leaves ExchgRateSF at 1
            ' rather than 0.
            drFR.Item("ExchgRateSF") = IIf(drFR.Item("ExchgRateSF") = 0, 1, drFR.Item("ExchgRateSF"))
        End If

        If e.Column.FieldName = "UnitFaceValue" And v_GridView.GetFocusedRowCellValue("UnitFaceValue") IsNot Nothing Then
            Dim sText As Double = CType(v_GridView.GetFocusedRowCellValue("UnitFaceValue"), Double)
        End If

        ' The row's TranPrice is passed as the coupon argument, e.g. fix rate 5.25, TranPrice 5.00
        ' and unit face value 1,000,000 give (0.25 × 1,000,000) = 250,000.00 in mode "F"; in other
        ' modes CalcWSProfit returns 0.
        If e.Column.FieldName = "TranPrice" Or e.Column.FieldName = "UnitFaceValue" Then
            drFR.Item("WSProfit") = CalcWSProfit(Convert.ToDouble(calcFixRate.Value), CType(v_GridView.GetFocusedRowCellValue("TranPrice"), Double), CType(v_GridView.GetFocusedRowCellValue("UnitFaceValue"), Double))
        End If


    End Sub

    ''' <summary>
    ''' to validate the Allocated Face Value equal to Total Face Value only can save
    ''' </summary>
    ''' <param name="r_sMesg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AllocateUnitValidation(ByRef r_sMesg As String) As Boolean
        Dim blnReturn As Boolean
        Dim dtgrid1 As DataTable = New DataTable
        Dim dblAllocateUnit As Double
        Dim dblTotalAllocatedUnit As Double

        dtgrid1 = CType(gcFRA.DataSource, DataTable)
        Try
            blnReturn = False

            ' Sums UnitFaceValue over every row of the grid's table; any exception here goes to
            ' the Catch, and the function returns False unless the policy rethrows.
            dblTotalAllocatedUnit = dtgrid1.Compute("Sum(UnitFaceValue)", Nothing)
            dblAllocateUnit = Convert.ToDouble(calcTtlFaceValue.Value)

            ' An exact Double comparison, e.g. rows of 600,000 and 400,000 match a total of
            ' 1,000,000, but any difference marks the total field red and returns False.
            If dblTotalAllocatedUnit <> dblAllocateUnit Then
                r_sMesg = MYLanguage.Str_AllocatedUnitnotMatch
                calcTtlFaceValue.BackColor = Color.Red
                calcTtlFaceValue.ForeColor = Color.White
            Else
                calcTtlFaceValue.BackColor = Color.LightGoldenrodYellow
                calcTtlFaceValue.ForeColor = Color.Black
                ' The duplicate check runs only once the totals match, and it checks only the
                ' focused row's fund.
                If CheckDuplicateFund() = False Then
                    r_sMesg = MYLanguage.Str_ErrDuplicateFund
                Else
                    blnReturn = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return blnReturn
    End Function
    ''' <summary>
    ''' get the different between trade and account day
    ''' </summary>
    ''' <param name="r_iDay"></param>
    ''' <remarks></remarks>
    Private Sub GetDateDiff(ByRef r_iDay As Integer)
        ' Counts days from the deal date to the accounting date, so an accounting date two days
        ' after the deal date gives 2 and an earlier one gives a negative count.
        r_iDay = DateDiff(DateInterval.Day, CType(dtpDealDate.EditValue, Date), CType(dtpAccDate.EditValue, Date))
    End Sub

    ''' <summary>
    ''' check whether duplicate portfolio
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckDuplicateFund() As Boolean
        Dim drFR As DataRow
        drFR = CType(gcFRA.MainView, GridView).GetFocusedDataRow
        Dim iCount As Integer = 0
        Dim blnReturn As Boolean

        ' When the class-level DTgrid has no Container the check passes and no duplicate is
        ' reported.
        If DTgrid.Container Is Nothing Then
            Return True
        End If

        ' An empty fund code skips the count, leaving 0, so the row passes; the loop counts the
        ' focused row itself, so a fund used once gives a count of 1.
        If drFR.Item("qFundCode") <> "" Then
            For i As Integer = 0 To DTgrid.Rows.Count - 1
                If DTgrid(i).Item("qFundCode") = drFR.Item("qFundCode") Then
                    iCount = iCount + 1
                End If
            Next
        End If

        ' Two or more rows with the focused row's fund code mean a duplicate and return False.
        If iCount > 1 Then
            blnReturn = False
        Else
            blnReturn = True
        End If

        Return blnReturn
    End Function

    ''' <summary>
    ''' obtain the number of months of the contract
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetExcelBasis() As Integer
        Dim iBasis As Integer
        ' The selected index 0 to 3 is returned unchanged; any other index, such as -1 when
        ' nothing is selected, leaves iBasis at its default 0.
        Select Case cmbExcelBasis.SelectedIndex
            Case 0
                iBasis = 0
            Case 1
                iBasis = 1
            Case 2
                iBasis = 2
            Case 3
                iBasis = 3
        End Select
        Return iBasis
    End Function


    ''' <summary>
    ''' Calculate the frequency within one year
    ''' </summary>
    ''' <param name="v_iMonth"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFrequency(ByVal v_iMonth As Integer) As Integer
        ' Divides twelve by the month count, e.g. 3 gives 4 and 6 gives 2; a value that doesn't
        ' divide 12 is rounded by CInt, so 5 gives 2.4 and then 2; 0 returns 0.
        Return CInt(IIf(v_iMonth = 0, 0, 12 / v_iMonth))
    End Function
    ''' <summary>
    ''' Enable or disable all control within the array
    ''' </summary>
    ''' <param name="v_obj"></param>
    ''' <param name="v_bEnable"></param>
    ''' <remarks></remarks>
    Private Sub ControlEnable(ByVal v_obj() As Object, ByVal v_bEnable As Boolean)
        ' Properties are late-bound, so each object passed must expose enabled, backcolor, name
        ' and forecolor.
        Dim objTemp As Object
        For Each objTemp In v_obj
            objTemp.enabled = v_bEnable
            If v_bEnable = False Then
                objTemp.backcolor = Color.WhiteSmoke
                If objTemp.name = "calcTtlFaceValue" Then
                    objTemp.forecolor = Color.DarkGray
                End If
            Else
                ' These three controls get White when enabled, while every other enabled control
                ' gets LightGoldenrodYellow; disabled controls all get WhiteSmoke.
                If objTemp.name = "txtStartMonth" Or objTemp.name = "txtEndMonth" Or objTemp.name = "mmRemarks" Then
                    'If IRS is in view mode, these controls will remain in background color
                    objTemp.backcolor = Color.White
                Else
                    objTemp.backcolor = Color.LightGoldenrodYellow
                End If
                If objTemp.name = "calcTtlFaceValue" Then
                    objTemp.forecolor = Color.Black
                End If
            End If
        Next objTemp
    End Sub

    ''' <summary>
    ''' Hide or make visible all controls within the array
    ''' </summary>
    ''' <param name="v_objCtrl"></param>
    ''' <param name="v_bVisible"></param>
    ''' <remarks></remarks>
    Private Sub CtrlVisibility(ByVal v_objCtrl() As Object, ByVal v_bVisible As Boolean)
        ' Late-bound, so each object passed must expose a visible property.
        For Each objTemp As Object In v_objCtrl
            objTemp.visible = v_bVisible
        Next objTemp
    End Sub
    ''' <summary>
    ''' To adjust the face value depending on the transcation code (IC/RC)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFaceValue()
        ' Nothing changes when the total face value is zero or no transaction code is set.
        If calcTtlFaceValue.Value <> 0 And sTrnCode <> "" Then
            ' Sign rules: with FIX, code IC gives a positive value and any other code a negative
            ' one; otherwise code IC gives a negative value and any other code a positive one,
            ' e.g. FIX with code RC turns 500,000 into -500,000.
            If (sFixFloat = "FIX") Then
                If (sTrnCode <> "IC") Then
                    'under receive coupon, unit must be negative
                    If calcTtlFaceValue.Value > 0 Then
                        calcTtlFaceValue.Value = 0 - System.Math.Abs(calcTtlFaceValue.Value)
                        SetFaceValueAppearance()
                        Exit Sub
                    End If

                Else
                    'Under pay coupon, unit must be positive                
                    If calcTtlFaceValue.Value <= 0 Then
                        calcTtlFaceValue.Value = System.Math.Abs(calcTtlFaceValue.Value)
                        SetFaceValueAppearance()
                        Exit Sub
                    End If
                End If
            Else
                'Fixed is receive/CR code
                If sTrnCode <> "IC" Then
                    'receive coupon, unit must be positive
                    If calcTtlFaceValue.Value <= 0 Then
                        calcTtlFaceValue.Value = Math.Abs(calcTtlFaceValue.Value)
                        SetFaceValueAppearance()
                        Exit Sub
                    End If

                Else
                    'pay coupon, unit must be negative                
                    If calcTtlFaceValue.Value > 0 Then
                        calcTtlFaceValue.Value = 0 - Math.Abs(calcTtlFaceValue.Value)
                        SetFaceValueAppearance()
                        Exit Sub
                    End If

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' to change the font color when entering different sign of number if appearance
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFaceValueAppearance()
        ' A zero or negative total is shown in red and a positive one in black; a disabled field
        ' is always dark gray.
        If calcTtlFaceValue.Enabled Then
            If calcTtlFaceValue.Value > 0 Then
                calcTtlFaceValue.ForeColor = Color.Black
            Else
                calcTtlFaceValue.ForeColor = Color.Red
            End If
        Else
            calcTtlFaceValue.ForeColor = Color.DarkGray
        End If
    End Sub

    ''' <summary>
    ''' when the WS Coupon (Fix Rate) has been adjusted, re-calculate WS Profit again
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RecalcWSProfit()
        ' Only mode "F" has WS profit, and each grid row is recomputed from its fixed rate and
        ' allocated unit against the current fix rate.
        If sTrnMode = "F" Then

            For iCount As Integer = 0 To gvFRA.RowCount - 1
                With gvFRA
                    .SetRowCellValue(iCount, gccWSProfit, CalcWSProfit(Convert.ToDouble(calcFixRate.Value), _
                                                                           CType(.GetRowCellValue(iCount, gccFixedRate), Double), _
                                                                           CType(.GetRowCellValue(iCount, gccAllocateUnit), Double)))
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' calculate the WS Profit
    ''' </summary>
    ''' <param name="v_dWSCoupon">WS Coupon (Fix Rate)</param>
    ''' <param name="v_dCoupon">Fix Rate</param>
    ''' <param name="v_dUFV">Unit Face Value</param>
    ''' <remarks></remarks>
    Private Function CalcWSProfit(ByVal v_dWSCoupon As Double, _
                                  ByVal v_dCoupon As Double, _
                                  ByVal v_dUFV As Double) As Double
        Dim dblWSProfit As Double

        ' Outside mode "F" the result stays at the Double default of 0; inside, the difference
        ' times the unit face value is rounded to two decimals with halves away from zero.
        If sTrnMode = "F" Then
            dblWSProfit = Math.Round((v_dWSCoupon - v_dCoupon) * v_dUFV, 2, MidpointRounding.AwayFromZero)
        End If
        Return dblWSProfit
    End Function

    ''' <summary>
    ''' if normal check is ok, reset all validation after veto checking
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveControlError()
        Dim objTemp As Object
        ' Clears the validation provider's error on every control in the class field objAll.
        For Each objTemp In objAll
            dvpFRA.RemoveControlError(objTemp)
        Next
    End Sub

    ''' <summary>
    ''' check whether the stock code of IRS exist
    ''' </summary>
    ''' <param name="v_bPromptMsg"></param>
    ''' <remarks></remarks>
    Private Sub CheckSecCodeExist(ByVal v_bPromptMsg As Boolean)
        ' Acts only when no aaDerSecurityPdf record has this stock code in qDerLink and a
        ' settlement currency is chosen; the caller's flag decides between asking first and
        ' creating straight away.
        If UtilityService.CheckRecExist("qDerLink", txtStockCode.Text, "aaDerSecurityPdf", "") = False AndAlso (cmbSettCurr.Text <> "") Then
            If v_bPromptMsg = True Then
                If MessageBox.Show(MYLanguage.Str_AutoCreateStock + txtStockCode.Text + "?", MYLanguage.Hdr_CreateNewSecurity, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    AutoCreateSecurity()
                Else
                    Exit Sub
                End If
            Else
                AutoCreateSecurity()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Auto create security - otherwise user need to create manually
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AutoCreateSecurity()
        Dim iCshFlg As Integer
        ' The cash flag is 0 when settlement is in sGlobalCurr and 1 for any other currency.
        If cmbSettCurr.Text = sGlobalCurr Then
            iCshFlg = 0
        Else
            iCshFlg = 1
        End If

        ' Both descriptions are built from the counterparty, and the negation of bStockApproval is
        ' passed; a False return only shows an error box.
        If UtilityService.AutoCreateSecurity(txtStockCode.Text, _
                                             "FRA with " + cmbCounterParty.Text, _
                                             "FRA with " + cmbCounterParty.Text, _
                                             "IRS", _
                                             "DEV", cmbCounterParty.Text, _
                                             cmbSettCurr.Text, _
                                             "330", "DEV", _
                                             "FRA", _
                                             iCshFlg, IIf(bStockApproval, False, True), _
                                             "", _
                                             cmbSettCurr.Text, _
                                             0, Nothing, 0, -1) = False Then
            MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Check Stock Code Aproval Status
    ''' </summary>
    ''' <param name="v_sStockCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckStockApprovalStatus(ByVal v_sStockCode As String) As Boolean
        Dim bLocal As Boolean = False
        ' The first matching security decides the result: Inactive 99 returns False, any other
        ' value True; no matching row throws with the stock code appended to the message.
        Dim tblStock As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = SDFTranService.GetSecurityByStockCode(v_sStockCode)
        If tblStock.Rows.Count > 0 Then
            If tblStock(0).Inactive = 99 Then
                bLocal = False
            Else
                bLocal = True
            End If
        Else
            Throw New Exception(MYLanguage.Str_InvalidStockCode + v_sStockCode)
        End If
        Return bLocal
    End Function
    Private Sub cmb_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCounterParty.EditValueChanged, _
                                                                                                        cmbSettCurr.EditValueChanged, _
                                                                                                        cmbFloatIndex.EditValueChanged, _
                                                                                                        txtMonth.EditValueChanged
        Try
            ' Stock code generation happens only in mode "B", but GenValCode is still called
            ' afterwards in every mode and checks the mode itself.
            If sTrnMode = "B" Then
                Dim sName As String
                sName = sender.name.ToString
                sName = sName.ToUpper
                If sName = "CMBCOUNTERPARTY" Then
                    ' Changing the counterparty clears the old stock code before looking up its
                    ' cash counterparty code; a lookup of "0" is treated as none.
                    txtStockCode.Text = ""
                    sCP = sender.editvalue
                    sCshCP = UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sCP, "")
                    If sCshCP = "0" Then
                        sCshCP = ""
                    End If
                End If
                ' All four inputs must be non-empty; the float index is required but does not
                ' appear in the code.
                If sCshCP <> "" And _
                    cmbSettCurr.EditValue <> "" And _
                    txtMonth.Text <> "" And _
                    cmbFloatIndex.EditValue <> "" Then
                    ' E.g. settlement USD, cash counterparty code ABC and month text " 3" give
                    ' "FRA*USD*ABC*3M".
                    sStockCode = "FRA*" & cmbSettCurr.EditValue & "*" & sCshCP & "*" & Trim(txtMonth.Text) & "M"
                Else
                    sStockCode = ""
                End If
                ' When an input is missing, txtStockCode keeps its value; setting it raises its
                ' EditValueChanged, which is handled by btnRefresh_Click and re-runs the veto
                ' checks.
                If sStockCode <> "" Then
                    txtStockCode.Text = sStockCode
                End If
            End If
            GenValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnReverse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReverse.Click
        Try
            ' Opens the listing in "R" mode limited to the FRA type, modally; the entry screen is
            ' reinitialised after it closes.
            Dim frmTrnListing As FormIRSTrnListing = New FormIRSTrnListing("R")
            frmTrnListing.SetIRSType("FRA")
            frmTrnListing.ShowDialog()
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the refresh button and every stock code change, so veto results follow the stock
    ''' code.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, txtStockCode.EditValueChanged
        Try
            RefreshVetoCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        Dim bLocal As Boolean = True
        Dim bNewTrn As Boolean = False
        ' Only mode "B" counts as a new transaction and is checked against the limit engine.
        If sTrnMode = "B" Then bNewTrn = True
        v_sVetoErr = ""
        ' With an empty fund code or outside mode "B" the result is True with an empty error text.
        If v_sFundCode <> "" And bNewTrn = True Then
            bLocal = LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "IRS")
            If bLocal = False Then
                ' A failed check prefixes the engine's text with "False - "; a pass replaces the
                ' text with the Boolean converted to a string, "True".
                v_sVetoErr = bLocal & " - " & v_sVetoErr
            Else
                v_sVetoErr = bLocal
            End If
            Return bLocal
        End If
        Return bLocal
    End Function
    Private Sub RefreshVetoCheck()
        Dim bLocal As Boolean = True
        Dim sVetoErr As String = ""
        With gvFRA
            Dim iCount As Integer = 0
            For iCount = 0 To .RowCount - 1
                ' sVetoErr is reused across rows, which is sound because VetoChecking clears it at
                ' the start of each call.
                bLocal = VetoChecking(CType(.GetRowCellValue(iCount, gccFundCode), String), txtStockCode.Text, sVetoErr)
                ' bVeto is only ever lowered here, so one failing row sets it False and a later
                ' pass does not set it back.
                If bLocal = False Then bVeto = False
                .SetRowCellValue(iCount, gccVeto, bLocal)
                .SetRowCellValue(iCount, gccVetoErr, sVetoErr)
            Next
            ' Column widths are refitted so the new veto error texts are visible.
            .BestFitColumns()
        End With
    End Sub
    Private Sub GenValCode()
        If txtStockCode.Text <> "" And sTrnMode = "B" Then
            Dim dtmp As Date
            dtmp = dtpEndPeriod.EditValue
            ' Appends the end period formatted as ddMMyyyy and the fix rate in its default string
            ' form, e.g. "FRA*USD*ABC*3M*<date>*5.25"; nothing is built outside mode "B" or
            ' without a stock code.
            txtValCode.Text = txtStockCode.Text & "*" & dtmp.ToString("ddMMyyyy") & "*" & calcFixRate.Value
        End If
    End Sub
    Private Sub GenValCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcFixRate.EditValueChanged, dtpEndPeriod.EditValueChanged
        Try
            ' Fix rate and end period changes rebuild the valuation code under the same stock code
            ' and mode conditions that GenValCode applies.
            If txtStockCode.Text <> "" And sTrnMode = "B" Then
                GenValCode()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
