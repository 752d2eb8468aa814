' Loads a bond buy or sell instruction into the transaction form and handles the sell allocation
' grid, yield-to-price recalculation, the breach-limit preview and date validation.
' LoadInstruction fills in the stock, dates, price and accrued interest. It then either seeds one
' purchase row (sTrnMode "B") or loads the fund's existing holdings as sell rows (sTrnMode "S").
' The shared DTgrid table and sTrnMode field connect loading, the grid handlers and
' btnBreachLimit_Click, which passes the grid's table to FormBreachDetails. Every handler with a
' Try sends exceptions to the "PresentationPolicy" exception policy and rethrows only when that
' policy returns True.
Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub LoadInstruction(v_DTInstruction As FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable)
        If v_DTInstruction.Rows.Count >= 1 Then
            Select Case v_DTInstruction(0).qTrnCode.ToUpper
                Case "BUY"
                    CmbBndTranMode.SelectedIndex = 0
                Case "SELL"
                    CmbBndTranMode.SelectedIndex = 1
            End Select
            btnBondSave.Text = "&Save"
            btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)
            cmbBndStock.Text = v_DTInstruction(0).qStockCode

            ' The stock is chosen and its details are loaded before the With block because the
            ' accrued-interest call there reads the coupon, frequency, basis and coupon/maturity
            ' date controls.
            LoadStockDetails(False)

            With v_DTInstruction(0)
                calcTtlFaceValue.Value = .Unit
                ' Deal and accounting dates both take the system date, and the value date is moved
                ' forward from it with GetWorkDay, so accrued interest is measured at that value
                ' date.
                dtpDealDate.DateTime = dtSysDate.DateTime
                dtpAccDate.DateTime = dtpDealDate.DateTime
                dtpValueDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
                cmbCounterParty.Text = .qCPCode
                calcPriceCalc.Value = .Price
                RecalcPriceYield()
                ' The service result is treated as interest per 100 of face value. For example,
                ' 1.25 with a face value of 1,000,000 gives 12,500.00 after rounding to 2
                ' decimals.
                calcAccInt.Value = Math.Round(FendarenServiceRef.FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, dtpNCD.DateTime, CalcCoupon.Value, txtFrequency.Text, txtExcelBasis.Text, 0, 0, dtpMaturityDt.DateTime, FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1-Jan-1999"), dtIssueDate) * calcTtlFaceValue.Value /
                                       100, 2, MidpointRounding.AwayFromZero)


                If sTrnMode = "B" Then
                    InitGrid()
                    DTgrid(0)("qFundCode") = .qFundCode
                    DTgrid(0)("AllocateUnit") = .Unit
                    DTgrid(0)("UpFlag") = "F"
                ElseIf sTrnMode = "S" Then
                    Dim Bp As Integer
                    Me.DTgrid = New DataTable()
                    Me.DTgrid.TableName = "BondOrder"
                    GetDateDiff(Bp)
                    DTgrid = FendarenServiceRef.FendarenServices.RadarBondService.LoadBondHoldingbyStocknFund(cmbBndStock.Text.ToString, .qFundCode, dtpAccDate.DateTime, Bp, "A")


                    ' With no holding there is nothing to sell against, so the form is reset
                    ' through Init2 and loading stops before the grid is bound or units are set.
                    If DTgrid.Rows.Count < 1 Then
                        MsgBox("Does not allow short sell", MsgBoxStyle.Information, "Action Deny")
                        Init2()
                        Exit Sub
                    Else
                        For i As Integer = 0 To DTgrid.Rows.Count - 1

                            ' A non-empty VetoErr is appended to Veto with a hyphen, so Veto "V1"
                            ' and VetoErr "E2" become "V1-E2".
                            If Not DTgrid(i)("VetoErr") = "" Then
                                DTgrid(i)("Veto") = String.Format("{0}-{1}", DTgrid(i)("Veto"), DTgrid(i)("VetoErr"))
                            End If
                            ' Each sell row keeps the holding's master ID and parcel ID, which
                            ' links it to the buy transaction and parcel it reduces.
                            DTgrid(i)("BndBuyTrnID") = DTgrid(i)("qMasterID")
                            DTgrid(i)("ParcID") = DTgrid(i)("ParcelID")
                        Next

                        gcBondPurchase.DataSource = DTgrid

                    End If
                End If
            End With

            If sTrnMode = "B" Then
                gcBondPurchaseView.SetRowCellValue(0, "AllocateUnit", v_DTInstruction(0).Unit)
                gcBondPurchaseView.SetRowCellValue(0, "qFundCode", v_DTInstruction(0).qFundCode)

            ElseIf sTrnMode = "S" Then

                ' The instruction's units are written through an open editor that is flagged as
                ' modified, so the value is handled like a user edit and passes
                ' gcBondSellView_ValidatingEditor when the editor closes.
                Dim oColumn As DevExpress.XtraGrid.Columns.GridColumn = gcBondSellView.Columns("AllocateUnit")
                gcBondSellView.FocusedColumn = oColumn
                gcBondSellView.SetFocusedRowCellValue(oColumn, v_DTInstruction(0).Unit)
                gcBondSellView.ShowEditor()
                gcBondSellView.ActiveEditor.IsModified = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' After any cell change, ViewCellValue handles the row, and the columns are then resized to
    ''' fit the new content.
    ''' </summary>
    Private Sub gcBondSellView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondSellView.CellValueChanged
        Try

            ViewCellValue(gcBondSellView, e)

            sender.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only AllocateUnit edits are checked, and the value must lie between 0 and the row's TTLUnit
    ''' inclusive. With TTLUnit 5000, an entry of 6000 fails with the sell-unit error, -1 fails with
    ''' the zero error, and 5000 passes.
    ''' </summary>
    Private Sub gcBondSellView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gcBondSellView.ValidatingEditor
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim colTotal As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("TTLUnit")
        Dim colAlloct As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("AllocateUnit")
        Try
            If view.FocusedColumn Is colAlloct Then
                Dim TotalVal As Double = view.GetFocusedRowCellValue(colTotal)
                Dim AlloctVal As Object = e.Value
                If AlloctVal > TotalVal Then
                    e.ErrorText = MYLanguage.Str_SellUnitErr
                    e.Valid = False
                ElseIf AlloctVal < 0 Then
                    e.ErrorText = MYLanguage.Str_SellUnitZeroErr
                    e.Valid = False
                Else
                    e.Valid = True
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A positive yield is rounded to 8 decimals and converted to a price. A zero, negative or
    ''' blank yield leaves both the yield and the price unchanged.
    ''' </summary>
    Private Sub calcYieldcalc_LostFocus(sender As Object, e As EventArgs) Handles calcYieldcalc.LostFocus
        Try
            If dvpBond.Validate Then
                If (calcYieldcalc.Value <= 0) Or (calcYieldcalc.Text = "") Then
                Else
                    CalcBuyYield.Value = Math.Round(calcYieldcalc.Value, 8, MidpointRounding.AwayFromZero)

                    ' Index 0 prices the bond as a discount instrument. The other term uses coupon
                    ' pricing, which is skipped when frequency is 0, so CalcPrice then just
                    ' re-rounds the existing price.
                    If cmbLongTerm.SelectedIndex = 0 Then   'SHORT TERM
                        calcPriceCalc.Value = GetBndPriceDisc(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CalcBuyYield.Value, txtExcelBasis.Text)
                    Else    'Long Term
                        If txtFrequency.Text <> 0 Then
                            calcPriceCalc.Value = GetBndPrice(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtFrequency.Text, txtExcelBasis.Text, CalcCoupon.Value, CalcBuyYield.Value)

                        End If
                    End If
                    CalcPrice.Value = Math.Round(calcPriceCalc.Value, 8, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBreachLimit_Click(sender As Object, e As EventArgs) Handles btnBreachLimit.Click
        Try
            Dim sError As String = ""
            ' An allocated-units mismatch still lets the breach preview open. Any other validation
            ' error stops it.
            If Not AllocateUnitValidation(sError) Then
                If sError <> MYLanguage.Str_AllocatedUnitnotMatch Then
                    MsgBox(sError, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                    Exit Sub
                End If
            End If

            Using tempfrm As New FormBreachDetails
            Me.Cursor = Cursors.WaitCursor
            Dim dtGridParent As DataTable = New DataTable
            Dim DivVal As Integer
            Dim i As Integer

            dtGridParent = gcBondPurchase.DataSource
            GetDateDiff(DivVal)
            ' A trailing row without a fund code is removed before the table is handed over, so a
            ' blank entry row is not sent for breach checking.
            i = dtGridParent.Rows.Count - 1
            If i >= 0 Then
                If dtGridParent(i)("qFundCode") = "" Then
                    dtGridParent(i).Delete()
                End If
            End If

            tempfrm.SetDataTable(dtGridParent, "BND", cmbBndStock.Text.ToString, sTrnMode, "A", DivVal)

            tempfrm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' The cursor is reset here so it returns to normal even when the dialog or the
            ' validation throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dtpDealDate_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpDealDate.Validating
        ' Back-dating is blocked only when bFrontBack is set. In that case a deal date before the
        ' system date is rejected and focus stays on the control.
        If bFrontBack Then
            If dtpDealDate.DateTime < dtSysDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_BackDatedDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_BackDatedDisallowed)
            End If
        End If
    End Sub

    Private Sub dtpValueDate_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpValueDate.Validating
        If bFrontBack Then
            If dtpValueDate.DateTime < dtSysDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_BackDatedDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_BackDatedDisallowed)
            End If
        End If
        ' The value date may never fall before the deal date, whatever bFrontBack is. Both checks
        ' can fail together, which shows two messages.
        If dtpValueDate.DateTime < dtpDealDate.DateTime Then
            e.Cancel = True
            MsgBox(MYLanguage.Str_InvalidValueDate, MsgBoxStyle.Critical, MYLanguage.Str_InvalidDate)

        End If
    End Sub
End Class
