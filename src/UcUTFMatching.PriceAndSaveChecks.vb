' Fills the final-price fields from a unit-price lookup and runs checks on the matching table
' before saving. The validators share the errorIDs collection with the grid's RowStyle handler. A
' validator fills errorIDs and then calls RefreshData, which repaints the grid so that RowStyle
' can colour the failing rows. Each row validator clears errorIDs first, so only the rows from the
' most recent failed check stay highlighted.
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib.CommonUIFactory
Imports FendarenControls
Imports FendarenServiceRef

Partial Public Class UcUTFMatching
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs only when a value date is set, a stock code and order ID are entered, and the first
    ''' account type is selected. Transaction codes in the list below take the buy price and all
    ''' others take the redeem price. The price is the row of BoUTFUnitPricesTrn matching the value
    ''' date, narrowed by stock code.
    ''' </summary>
    Private Sub GetUTFPrice()
        If dtpValueDate.EditValue IsNot Nothing _
            AndAlso cmbStockCode.EditValue <> "" _
            AndAlso txtOrderID.Text <> "" _
            AndAlso cmbAccountType.SelectedIndex = 0 Then

            ' "UP|UN" is compared as one literal string, so it matches only when sTrnCode holds
            ' exactly that combined text.
            If sTrnCode = "UP|UN" Or sTrnCode = "UP" Or sTrnCode = "UI" Or sTrnCode = "UJ" Or sTrnCode = "UN" Then
                ' Single quotes in the stock code are doubled so that the value stays inside the
                ' quoted literal of the appended filter.
                calcFinalPrice.EditValue = CDbl(FendarenServices.UtilityService.GetDesc("BuyPrice", "BoUTFUnitPricesTrn", "ValueDate", dtpValueDate.EditValue, " and qStockCode = '" & Convert.ToString(cmbStockCode.EditValue).Replace("'", "''") & "'"))
            Else
                calcFinalPrice.EditValue = CDbl(FendarenServices.UtilityService.GetDesc("RedeemPrice", "BoUTFUnitPricesTrn", "ValueDate", dtpValueDate.EditValue, " and qStockCode = '" & Convert.ToString(cmbStockCode.EditValue).Replace("'", "''") & "'"))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the same lookup from the _UI date, stock and price controls, but still gates on the
    ''' shared order ID and account type controls.
    ''' </summary>
    Private Sub GetUTFPrice_UI()
        If dtpValueDate_UI.EditValue IsNot Nothing _
            AndAlso cmbStockCode_UI.EditValue <> "" _
            AndAlso txtOrderID.Text <> "" _
            AndAlso cmbAccountType.SelectedIndex = 0 Then

            If sTrnCode = "UP|UN" Or sTrnCode = "UP" Or sTrnCode = "UI" Or sTrnCode = "UJ" Or sTrnCode = "UN" Then
                calcFinalPrice_UI.EditValue = CDbl(FendarenServices.UtilityService.GetDesc("BuyPrice", "BoUTFUnitPricesTrn", "ValueDate", dtpValueDate_UI.EditValue, " and qStockCode = '" & Convert.ToString(cmbStockCode_UI.EditValue).Replace("'", "''") & "'"))
            Else
                calcFinalPrice_UI.EditValue = CDbl(FendarenServices.UtilityService.GetDesc("RedeemPrice", "BoUTFUnitPricesTrn", "ValueDate", dtpValueDate_UI.EditValue, " and qStockCode = '" & Convert.ToString(cmbStockCode_UI.EditValue).Replace("'", "''") & "'"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True straight away when switch-pair matching is off. Otherwise it requires both UI
    ''' and UO rows, the same number of each, and totals that balance.
    ''' </summary>
    Private Function ValidateSwitchPairBeforeSave(DTCheck As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessDataTable) As Boolean
        Try
            If Not bMatchSwitchPair Then
                Return True
            End If

            Dim selectedSwitchInRows As DataRow() = DTCheck.Select("qTrnCode = 'UI'")
            Dim selectedSwitchOutRows As DataRow() = DTCheck.Select("qTrnCode = 'UO'")

            If (selectedSwitchInRows.Length = 0 Or selectedSwitchOutRows.Length = 0) Then
                MessageBox.Show("Switch pair must contain both Switch In and Out records!", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If selectedSwitchInRows.Length <> selectedSwitchOutRows.Length Then
                MessageBox.Show("Total selected records for Switch In and Out must be the same!", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Sums are Decimal so the two-place comparison isn't thrown off by floating-point
            ' error.
            Dim totalSwitchOutNetInvAmt As Decimal = selectedSwitchOutRows.Sum(Function(r) Convert.ToDecimal(r("NetInvAmt")))
            Dim totalSwitchInGrossProceed As Decimal = selectedSwitchInRows.Sum(Function(r) Convert.ToDecimal(r("GrossProceed")))

            ' Switch In gross proceeds are negated before comparing. For example, UO net amounts
            ' 1000.004 and 500 total 1500.004, which rounds to 1500.00. UI gross proceeds of
            ' -1500.001 negate and round to 1500.00, so the pair passes.
            If Math.Round(totalSwitchOutNetInvAmt, 2) <> Math.Round(-totalSwitchInGrossProceed, 2) Then
                MessageBox.Show("Total Switch Out Net Inv Amt must be equal to total Switch In Gross Proceed!", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Rethrows if the exception policy asks for it; otherwise returns False so the save is
            ' blocked.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
            Return False
        End Try
    End Function

    Private Function ValidateZeroUnitAmount(DTCheck As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessDataTable) As Boolean
        Try
            errorIDs.Clear()
            For Each row As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow In DTCheck.Rows
                ' A row fails if either its unit or its gross proceed is zero, so one zero field
                ' is enough.
                If (Convert.ToDecimal(row.TranUnit) = 0 OrElse Convert.ToDecimal(row.GrossProceed) = 0) Then
                    errorIDs.Add(row.qUTFTrnID)
                End If
            Next
            If errorIDs.Count > 0 Then
                GridView.RefreshData()
                MessageBox.Show("Unit / Amount cannot be zero. Please check highlighted rows.",
                                "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            ' Unlike the switch-pair check, exceptions here go straight to the caller without the
            ' policy.
            Throw
        End Try
    End Function

    Private Function ValidateUnitRoundingBeforeSave(DTCheck As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessDataTable) As Boolean
        Try
            errorIDs.Clear()
            For Each row As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow In DTCheck.Rows
                ' Each row is judged by IsWithinUnitRounding against its own fund's rounding
                ' setting.
                If Not IsWithinUnitRounding(row.TranUnit, row.UnitRounding) Then
                    errorIDs.Add(row.qUTFTrnID)
                End If
            Next

            If errorIDs.Count > 0 Then
                GridView.RefreshData()
                MessageBox.Show("Unit decimal places cannot exceed the fund unit rounding setting. Please check highlighted rows.",
                                "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub GridView_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView.RowStyle
        ' Negative handles are skipped, since they don't map to a DataRow in errorIDs.
        If e.RowHandle >= 0 Then
            Dim vw As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim rowData As DataRow = vw.GetDataRow(e.RowHandle)
            If rowData IsNot Nothing AndAlso errorIDs.Contains(rowData("qUTFTrnID")) Then
                ' HighPriority lets the red style override the focused and selected row
                ' appearances, so flagged rows stay visible.
                e.HighPriority = True
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

End Class
