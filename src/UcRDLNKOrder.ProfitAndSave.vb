' Prices, vets and saves the rows of the order grid against the header fields. The combo and
' linked-type handlers set sDerType and rebuild txtStockCode from the chosen currencies and
' counterparty. They then recompute each row's profit through RecalcWSProfit and CalcWSProfit, and
' each row's veto through RefreshVetoCheck and VetoChecking. btnSave_Click validates the form,
' drops empty grid rows, and gives the order and each row a run number where one is missing. It
' then saves row by row and stops at the first row the service rejects. sDerType, bNew and
' bWholeSale are shared by these methods and decide which header fields each step reads.
Imports DevExpress.Spreadsheet.Model
Imports DevExpress.XtraGrid.Views.Base, DevExpress.XtraGrid.Views.Grid, DevExpress.XtraEditors.Controls, DevExpress.XtraEditors, DevExpress.XtraBars.Helpers, DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraCharts, DevExpress.XtraPivotGrid, DevExpress.Accessibility
Imports DevExpress.XtraGrid, DevExpress.XtraGrid.Columns
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraTreeList
Imports FendarenControls

Partial Public Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns 0 unless a basis, a tenor and the currency for the current sDerType are all set.
    ''' Interest accrues from two working days after the trade date for sGlobalCountryCode, for
    ''' tenor calendar days. The principal is the amount times calcLNPrice, rounded to 2 places, and
    ''' the rate is the yield difference. Example: amount 1,000,000 at price 0.98765 gives
    ''' 987,650.00, and WS yield 5.5 against order yield 5.0 passes 0.5.
    ''' </summary>
    Private Function CalcWSProfit(ByVal v_dWSYield As Double, ByVal v_dYield As Double, ByVal v_dPrincipalAmt As Double) As Double

        CalcWSProfit = 0

        ' VB And/Or evaluate every operand, so every control in this test is read even when an
        ' earlier part is already false.
        If (cmbExcelBasis.SelectedIndex <> -1 And Not txtTenor.Text = "") And ((sDerType = "DLN" And cmbSettCurr.EditValue <> "") Or (sDerType = "DCI" And cmbBaseCurr.EditValue <> "")) Then

            Dim dAccruedDate As Date
            Dim dMaturityDate As Date
            dAccruedDate = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, sGlobalCountryCode)
            ' CInt throws on non-numeric tenor text, and the exception reaches the calling
            ' handler's exception policy.
            dMaturityDate = DateAdd(DateInterval.Day, CInt(txtTenor.Text), dAccruedDate)
            CalcWSProfit = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetAccrInterest(dAccruedDate, dMaturityDate, Math.Round((v_dPrincipalAmt * calcLNPrice.Value), 2, MidpointRounding.AwayFromZero), (v_dWSYield - v_dYield), cmbExcelBasis.SelectedIndex, IIf(sDerType = "DLN", cmbSettCurr.EditValue, cmbBaseCurr.EditValue))

        End If

    End Function

    ''' <summary>
    ''' The basis index is passed as-is to GetAccrInterest and SaveLNKFoTrn. USD base currency
    ''' selects 2, and anything else, including empty, selects 3.
    ''' </summary>
    Private Sub GetBasis()
        If cmbBaseCurr.Text = "USD" Then
            cmbExcelBasis.SelectedIndex = 2
        Else
            cmbExcelBasis.SelectedIndex = 3
        End If
    End Sub

    ''' <summary>
    ''' Leaves every row's profit cell untouched while the tenor is empty. Otherwise each row is
    ''' priced with the header WS yield against that row's own yield and amount.
    ''' </summary>
    Private Sub RecalcWSProfit()
        Dim v_dWSProfit As Double

        If Not txtTenor.Text = "" Then
            With gvLNKOrder
                For i As Integer = 0 To gvLNKOrder.RowCount - 1
                    v_dWSProfit = CalcWSProfit(calcWSYield.Value, .GetRowCellValue(i, gccOrderYield), .GetRowCellValue(i, gccOrderAmount))
                    ' The rounding matches the principal rounding inside CalcWSProfit, so the
                    ' saved profit has two decimals.
                    .SetRowCellValue(i, gccWSProfit, Math.Round(v_dWSProfit, 2, MidpointRounding.AwayFromZero))
                Next
            End With
        End If

    End Sub

    ''' <summary>
    ''' An empty fund code passes with an empty message and no service call. Otherwise the message
    ''' becomes "False - " plus the service's reason, or just "True" when the fund passes.
    ''' </summary>
    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        Dim v_bFundOK As Boolean

        v_bFundOK = True
        v_sVetoErr = ""
        If v_sFundCode <> "" Then
            v_bFundOK = FendarenServiceRef.FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "LNK")
            If v_bFundOK = False Then
                v_sVetoErr = CStr(v_bFundOK) + " - " + v_sVetoErr
            Else
                v_sVetoErr = CStr(v_bFundOK)
            End If
        End If
        VetoChecking = v_bFundOK

    End Function

    ''' <summary>
    ''' Every row is checked against the single header stock code, so this must rerun whenever
    ''' txtStockCode changes.
    ''' </summary>
    Private Sub RefreshVetoCheck()
        Dim v_bFundOK As Boolean
        Dim v_sVetoErr As String
        v_bFundOK = True
        v_sVetoErr = ""

        With gvLNKOrder
            For i As Integer = 0 To gvLNKOrder.RowCount - 1
                v_bFundOK = VetoChecking(.GetRowCellValue(i, gccFundCode), txtStockCode.Text, v_sVetoErr)
                .SetRowCellValue(i, gccVeto, v_bFundOK)
                .SetRowCellValue(i, gccVetoErr, v_sVetoErr)
            Next
        End With
        ' Resizes the columns to fit the veto texts that were just written.
        gvLNKOrder.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Picks the lookup source by the control's upper-cased name, so the name match ignores case.
    ''' Unlisted names load nothing. v_sKey narrows the list to the text the user typed.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ' Restricts funds to the current user's list. Single quotes are doubled because
                ' the user id is embedded in the SQL filter text.
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", , sFundClientCode & "|" & sFundClientName)
            Case "CMBCP"
                ModClientUtility.QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey)
            Case "CMBBASECURR", "CMBALTERNATECURR"
                ' Base and alternate currency lists hold only sBaseCurr and sQuoteCurr, quoted the
                ' same way.
                ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, "qCurrencyCode IN ('" & Replace(sBaseCurr, "'", "''") & "','" & Replace(sQuoteCurr, "'", "''") & "')")
            Case "CMBREPRESENTATIVE"
                ModClientUtility.QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey)
            Case "CMBCURRENCYPAIR"
                ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey)
            Case "CMBSETTCURR"
                ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey)
            Case "CMBUNDERLYINGASSET"
                ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0")

        End Select


    End Sub

    ''' <summary>
    ''' sender is late-bound, so Name and ShowPopup resolve at run time. The Close-kind button
    ''' reloads the list and opens it. The Up button on the currency-pair combo opens a modal form.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Up Then
                Select Case UCase(sender.Name)
                    Case "CMBCURRENCYPAIR"
                        Dim form As New FormCurrencyPairSdf
                        form.ShowDialog()
                End Select
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed after handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Typed text that isn't in the list reloads the combo filtered by that text and reopens the
    ''' popup. Empty text is ignored.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim v_sTrnID As String = ""
            Dim v_sCPCode As String
            Dim v_sUploadStatus As String

            Dim v_sLnkTrnID As String = ""
            Dim v_sEmailStatus As String = ""
            Dim v_sErrMsg As String = ""
            Dim v_bDxValidate As Boolean = False

            ' Linked-type index 0 is the DLN form and uses the DLN provider; any other index uses
            ' the DCI provider, matching how Cmb_EditValueChanged sets sDerType.
            If rdgLinkedType.SelectedIndex = 0 Then
                If dvpLNKOrder.Validate Then
                    v_bDxValidate = True
                End If
            Else
                If dvpDCIOrder.Validate Then
                    v_bDxValidate = True
                End If
            End If

            If v_bDxValidate = True Then
                ' Validation fills v_sErrMsg when it fails, and that text is shown in the error
                ' box below.
                If Validation(v_sErrMsg) Then
                    Dim v_dtOrder As New DataTable
                    v_dtOrder = gcLNKOrder.DataSource
                    ' Keeps a row that has a fund code or a nonzero amount. ToTable rebinds the
                    ' grid to a copy of the kept rows, so the row indexes below count only those
                    ' rows.
                    v_dtOrder.DefaultView.RowFilter = "qFundCode <> ''" & " or " & gccOrderAmount.FieldName & " <> 0"
                    gcLNKOrder.DataSource = v_dtOrder.DefaultView.ToTable

                    ' When bWholeSale is false, every row's yield is set to the WS yield before
                    ' profit is recomputed, so CalcWSProfit is given a yield difference of zero.
                    If Not bWholeSale Then
                        With gvLNKOrder
                            For i As Integer = 0 To gvLNKOrder.RowCount - 1
                                .SetRowCellValue(i, gccOrderYield, calcWSYield.Value)
                            Next
                        End With
                        RecalcWSProfit()
                    End If

                    ' An empty counterparty is saved as "N/A".
                    If cmbCP.EditValue = "" Then
                        v_sCPCode = "N/A"
                    Else
                        v_sCPCode = cmbCP.EditValue
                    End If

                    ' Only new orders that have both a stock code and a counterparty run
                    ' CheckSecCodeExist.
                    If txtStockCode.Text <> "" And bNew And cmbCP.EditValue <> "" Then
                        CheckSecCodeExist()
                    End If

                    v_sUploadStatus = "O"
                    ' A new order without an ID draws a "LOR" run number and shows it. Otherwise
                    ' the existing ID is reused, so every row is saved under the same order ID.
                    If txtLnkOrderID.Text = "" And bNew Then
                        v_sTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("LOR")
                        txtLnkOrderID.Text = v_sTrnID
                    Else
                        v_sTrnID = txtLnkOrderID.Text
                    End If

                    ' Moves the upload and status columns to the front so the per-row save results
                    ' are visible.
                    gccUploadStatus.VisibleIndex = 0
                    gccStatus.VisibleIndex = 1
                    With gvLNKOrder
                        For i As Integer = 0 To gvLNKOrder.RowCount - 1
                            v_sLnkTrnID = .GetRowCellValue(i, gccLnkTrnID)
                            ' Only rows without an ID draw a "LNK" run number, so resaving a row
                            ' keeps its ID.
                            If v_sLnkTrnID = "" Then
                                v_sLnkTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("LNK")
                            End If
                            ' DCI rows send the base and alternate currencies, the currency pair
                            ' and a price multiple of 1. DLN rows send "N/A" for these, plus the
                            ' settlement currency, calcPriceMultiple and the underlying asset. The
                            ' four date arguments all take dtDefaultDate.
                            If FendarenServiceRef.FendarenServices.RadarDerivativeService.SaveLNKFoTrn(v_sLnkTrnID, v_sTrnID, .GetRowCellValue(i, gccFundCode),
                                                                                                 IIf(sDerType = "DCI", cmbBaseCurr.Text, "N/A"),
                                                                                                 IIf(sDerType = "DCI", txtAltCurrency.Text, "N/A"),
                                                                                                 txtStockCode.Text,
                                                                                                 dtpTradeDate.DateTime,
                                                                                                 dtDefaultDate,
                                                                                                 dtDefaultDate,
                                                                                                 dtDefaultDate,
                                                                                                 dtDefaultDate,
                                                                                                 txtTenor.Text,
                                                                                                 .GetRowCellValue(i, gccOrderAmount),
                                                                                                 .GetRowCellValue(i, gccOrderYield),
                                                                                                 calcWSYield.Value,
                                                                                                 calcSpotPrice.Value,
                                                                                                 calcStrikePrice.Value,
                                                                                                 0,
                                                                                                 .GetRowCellValue(i, gccWSProfit),
                                                                                                 0,
                                                                                                 .GetRowCellValue(i, gccRepresentative),
                                                                                                 v_sCPCode,
                                                                                                 mmRemakrs.Text,
                                                                                                 v_sUploadStatus,
                                                                                                 0,
                                                                                                 "DF",
                                                                                                 .GetRowCellValue(i, gccInstructionID),
                                                                                                 txtTreasuryDealer.Text, IIf(sDerType = "DCI", cmbCurrencyPair.EditValue, "N/A"),
                                                                                                 IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue),
                                                                                                 IIf(sDerType = "DCI", 1, calcPriceMultiple.Value),
                                                                                                 IIf(sDerType = "DCI", cmbCurrencyPair.EditValue, cmbUnderlyingAsset.EditValue),
                                                                                                 cmbExcelBasis.SelectedIndex, "", sDerType, sTrnCode, calcLNPrice.Value) Then

                                Dim strRepEmail As String = ""
                                ' The email status is reset for each row, so rows with no
                                ' representative save an empty status instead of the previous
                                ' row's status.
                                v_sEmailStatus = ""
                                If .GetRowCellValue(i, gccRepresentative) <> "" Then
                                    SendEmail("OR", v_sLnkTrnID, strRepEmail, v_sEmailStatus)
                                End If
                                .SetRowCellValue(i, gccLnkTrnID, v_sLnkTrnID)
                                .SetRowCellValue(i, gccUploaded, v_sUploadStatus)
                                .SetRowCellValue(i, gccEmailStatus, v_sEmailStatus)
                                .SetRowCellValue(i, gccStatus, GetStatusDesc(v_sUploadStatus))
                                .SetRowCellValue(i, gccUploadStatus, sUploaded)
                            Else
                                ' The first failing row stops the loop. Later rows are not saved,
                                ' and no success message or Initialize follows. Rows saved earlier
                                ' keep their IDs in the grid, so a retry reuses them.
                                .SetRowCellValue(i, gccUploadStatus, sFailed)
                                Exit Sub
                            End If
                        Next
                    End With
                    MessageBox.Show(MainMdl.MYLanguage.Str_SuccessfullySaved_Order, MainMdl.MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Initialize runs only after every row has saved.
                    Initialize()
                Else
                    MessageBox.Show(v_sErrMsg, MainMdl.MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Wired to btnClear. It resets the form and removes any validation error marks.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize()
            RemoveControlError()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Shared by the currency, counterparty and linked-type controls. Every change rebuilds the
    ''' stock code and the principal currency, and re-runs the veto check.
    ''' </summary>
    Private Sub Cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseCurr.EditValueChanged, cmbCP.EditValueChanged, cmbSettCurr.EditValueChanged, rdgLinkedType.SelectedIndexChanged
        Try
            Dim v_sCPCODE As String = ""

            If cmbCP.Text <> "" Then
                ' Looks up the counterparty code used in the stock code. Clearing the counterparty
                ' also clears the stock code.
                v_sCPCODE = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbCP.Text)
            Else
                v_sCPCODE = ""
                txtStockCode.Text = ""
            End If

            ' This name comparison is case-sensitive, unlike the upper-cased match in LoadCMB.
            If sender.name = "cmbBaseCurr" Then
                txtPrincipalCurr.Text = sender.editvalue
                ' The alternate currency is taken from the currency pair, so the pair should be
                ' chosen before the base currency.
                txtAltCurrency.Text = GetOtherCurrency(cmbCurrencyPair.EditValue, sender.EditValue)
                RecalcWSProfit()
            End If

            If sender.name = "cmbSettCurr" Then
                txtPrincipalCurr.Text = sender.editvalue
            End If

            ' The linked-type branch runs for every sender and overwrites the principal currency
            ' set above. Example: settlement USD with counterparty code ABC gives "DLN*USD*ABC".
            If rdgLinkedType.SelectedIndex = 0 Then
                txtPrincipalCurr.Text = cmbSettCurr.EditValue
                txtStockCode.Text = ""
                sDerType = "DLN"
                If v_sCPCODE <> "" And cmbSettCurr.Text <> "" Then
                    txtStockCode.Text = "DLN" & "*" & cmbSettCurr.Text & "*" & v_sCPCODE
                End If
            Else
                txtPrincipalCurr.Text = cmbBaseCurr.Text
                txtStockCode.Text = ""
                sDerType = "DCI"
                ' Example: base USD, alternate SGD and counterparty ABC give "DCI*USD*SGD*ABC".
                ' Profit is recomputed only once the code is complete.
                If v_sCPCODE <> "" And cmbBaseCurr.Text <> "" And txtAltCurrency.Text <> "" Then
                    txtStockCode.Text = "DCI" & "*" & cmbBaseCurr.Text & "*" & txtAltCurrency.Text & "*" & v_sCPCODE
                    RecalcWSProfit()
                End If
            End If

            ' The stock code may have changed, so every row's veto is refreshed.
            RefreshVetoCheck()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Loads an existing order. bNew = False makes a later save reuse the loaded order ID and skip
    ''' CheckSecCodeExist.
    ''' </summary>
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            Initialize()
            bNew = False
            GetLNKFoTrn()
            btnCancel.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Copies the base currency into the principal currency field again when focus leaves, even if
    ''' EditValueChanged did not fire.
    ''' </summary>
    Private Sub cmbBaseCurr_LostFocus(sender As Object, e As EventArgs) Handles cmbBaseCurr.LostFocus
        Try
            txtPrincipalCurr.Text = sender.editvalue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


End Class
