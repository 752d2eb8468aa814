' Loads the selected fund's bond holdings from the cash service into an editable grid, lets the
' user enter freeze units per bond with a running total of the selected rows, keeps the placement,
' value and maturity date controls in step with two back-date check boxes, and checks the form
' before saving. Date and fund changes reload the grid through FillGrid in add mode or
' FillEditGrid in edit mode, and each load ends by binding and formatting the columns. Edits to
' freeze units drive row selection, and selection drives the totals kept in TotalMarketValue and
' TotalUnits. Shared flags steer every handler: an empty lblEditMode.Text means add mode,
' firstEdit stops date resets and reloads in edit mode, and FillGridDate gates the reload when the
' placement date changes.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fetches holdings for the fund code, placement date and maturity date. An empty result clears
    ''' and disables the grid, resets the form through InitialSetting and reports the fund and date,
    ''' adding "(Back Dated)" when the placement check box is ticked. Otherwise it prepares the
    ''' rows, enables the entry controls and binds the table.
    ''' </summary>
    Public Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_CashService.DsProCshBo.sp_GetReverseRepoBondViewDataTable

            dt = FendarenServiceRef.FendarenServices.CashService.ReverseReverseBondView(cmbFundCode.EditValue, dePlacementDate.EditValue, deMaturityDate.EditValue)

            If dt.Rows.Count = 0 Then
                gvRR.Columns.Clear()
                gcRR.Enabled = False
                InitialSetting()
                If cePlacementDate.EditValue Then
                    MessageBox.Show(String.Format("{0} don't has any bond in {1} (Back Dated).", cmbFundCode.EditValue, dePlacementDate.Text))
                Else
                    MessageBox.Show(String.Format("{0} don't has any bond in {1}.", cmbFundCode.EditValue, dePlacementDate.Text))
                End If
                Exit Sub
            Else
                ' A DataColumn flagged read-only throws on assignment, so the flag is cleared
                ' before the edit-mode loop and grid edits write to this column.
                dt.Columns("sendFreezeUnit").ReadOnly = False
            End If

            ' Add mode drops holdings with zero face value, so only bonds that still have units
            ' are offered. Delete hides each row from the table's default view, which is what the
            ' grid shows.
            If lblEditMode.Text = "" Then

                For i As Integer = 0 To dt.Rows.Count - 1

                    If dt(i).Item("UnitFaceValue") = 0 Then

                        dt.Rows(i).Delete()

                    End If

                Next i

            Else

                ' Edit mode keeps every row but starts each one at zero freeze units, so no row
                ' counts toward the totals until the user types a value.
                For i As Integer = 0 To dt.Rows.Count - 1

                    dt(i).Item("sendFreezeUnit") = 0

                Next

            End If

            ' These controls are only enabled once a non-empty result has arrived. The empty path
            ' exits earlier and leaves them as InitialSetting set them.
            deMaturityDate.Enabled = True
            ceRate.Enabled = True
            ceHairCut.Enabled = True
            ceAmount.Enabled = True
            cmbCurrency.Enabled = True
            cmbFI.Enabled = True
            cmbSourceBankAcc.Enabled = True
            btnSave.Enabled = True
            gcRR.Enabled = True
            gcRR.DataSource = dt

            ' Must follow the binding. The grid's columns were cleared, so they exist again only
            ' after the grid builds them from the bound table, and setGridviewFormat looks each
            ' one up by name.
            setGridviewFormat()

        Catch ex As Exception
            ' The policy decides the outcome: the exception is rethrown only when HandleException
            ' returns True, otherwise it is swallowed after handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Ties selection to the freeze units: a row with zero units is unselected and any other value
    ''' selects it. The totals are then rebuilt from scratch over all selected rows, not adjusted by
    ''' the changed cell alone.
    ''' </summary>
    Private Sub gvRR_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvRR.CellValueChanged

        If gvRR.GetRowCellValue(e.RowHandle, "sendFreezeUnit") = 0 Then
            gvRR.UnselectRow(e.RowHandle)
        Else
            gvRR.SelectRow(e.RowHandle)
        End If

        Dim rows = gvRR.GetSelectedRows

        If rows.Length > 0 Then

            TotalMarketValue = 0
            TotalUnits = 0

            For Each row As Integer In rows
                ' Market price is quoted per 100 units, hence the division. For example, 1,000
                ' freeze units at a price of 98.5 add 1000 × 98.5 / 100 = 985.00 to the market
                ' value and 1,000 to the units.
                TotalMarketValue = TotalMarketValue + ((gvRR.GetRowCellValue(row, "sendFreezeUnit") * gvRR.GetRowCellValue(row, "MarketPrice")) / 100)
                TotalUnits = TotalUnits + (gvRR.GetRowCellValue(row, "sendFreezeUnit"))
            Next

        Else
            TotalMarketValue = 0
            TotalUnits = 0
        End If

        ' Both totals are shown with two decimals, for example "(Selected) Total Freeze Market
        ' Value : 985.00. Total Freeze Units : 1,000.00".
        txtTotal.Text = "(Selected) Total Freeze Market Value : " &
                TotalMarketValue.ToString("N2") & ". " &
                "Total Freeze Units : " &
                TotalUnits.ToString("N2")

    End Sub

    ''' <summary>
    ''' Repeats the total calculation when the selection changes by any route, such as the user
    ''' clicking rows. A selected row with zero freeze units adds nothing to either total.
    ''' </summary>
    Private Sub gvRR_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles gvRR.SelectionChanged

        Dim rows = gvRR.GetSelectedRows

        If rows.Length > 0 Then

            TotalMarketValue = 0
            TotalUnits = 0

            For Each row As Integer In rows
                TotalMarketValue = TotalMarketValue + ((gvRR.GetRowCellValue(row, "sendFreezeUnit") * gvRR.GetRowCellValue(row, "MarketPrice")) / 100)
                TotalUnits = TotalUnits + (gvRR.GetRowCellValue(row, "sendFreezeUnit"))
            Next

        Else
            TotalMarketValue = 0
            TotalUnits = 0
        End If

        txtTotal.Text = "(Selected) Total Freeze Market Value : " &
                TotalMarketValue.ToString("N2") & ". " &
                "Total Freeze Units : " &
                TotalUnits.ToString("N2")

    End Sub

    ''' <summary>
    ''' Sets caption, alignment, display format and position for each named column. Only
    ''' sendFreezeUnit is left editable, and face value and market value get footer sums. Each
    ''' lookup throws if its column is not in the bound table, so it may only run after binding.
    ''' Columns not named here keep the grid's defaults.
    ''' </summary>
    Public Sub setGridviewFormat()

        '-------------------------------------------

        gvRR.Columns("qMasterID").Caption = "Master ID"
        gvRR.Columns("qMasterID").OptionsColumn.AllowEdit = False
        gvRR.Columns("qMasterID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qMasterID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qMasterID").VisibleIndex = 1

        '-------------------------------------------

        gvRR.Columns("qStockCode").Caption = "Stock Code"
        gvRR.Columns("qStockCode").OptionsColumn.AllowEdit = False
        gvRR.Columns("qStockCode").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qStockCode").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qStockCode").VisibleIndex = 2

        '-------------------------------------------

        gvRR.Columns("MarketValueSC").Caption = "Market Value"
        gvRR.Columns("MarketValueSC").OptionsColumn.AllowEdit = False
        gvRR.Columns("MarketValueSC").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MarketValueSC").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MarketValueSC").DisplayFormat.FormatType = FormatType.Numeric
        gvRR.Columns("MarketValueSC").DisplayFormat.FormatString = "N2"
        ' The footer sum covers the rows in the view and is shown as, for example, "Total :
        ' 12,345.67".
        gvRR.Columns("MarketValueSC").SummaryItem.SummaryType = SummaryItemType.Sum
        gvRR.Columns("MarketValueSC").SummaryItem.DisplayFormat = "Total : {0:N2}"
        gvRR.Columns("MarketValueSC").VisibleIndex = 3

        '-------------------------------------------

        gvRR.Columns("MarketPrice").Caption = "Market Price"
        gvRR.Columns("MarketPrice").OptionsColumn.AllowEdit = False
        gvRR.Columns("MarketPrice").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MarketPrice").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MarketPrice").DisplayFormat.FormatType = FormatType.Numeric
        ' Price gets four decimals, where the value columns use two.
        gvRR.Columns("MarketPrice").DisplayFormat.FormatString = "N4"
        gvRR.Columns("MarketPrice").VisibleIndex = 4

        '-------------------------------------------

        gvRR.Columns("UnitFaceValue").Caption = "UnitFaceValue(Holding)"
        gvRR.Columns("UnitFaceValue").OptionsColumn.AllowEdit = False
        gvRR.Columns("UnitFaceValue").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("UnitFaceValue").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("UnitFaceValue").DisplayFormat.FormatType = FormatType.Numeric
        gvRR.Columns("UnitFaceValue").DisplayFormat.FormatString = "N2"
        gvRR.Columns("UnitFaceValue").SummaryItem.SummaryType = SummaryItemType.Sum
        gvRR.Columns("UnitFaceValue").SummaryItem.DisplayFormat = "Total : {0:N2}"
        gvRR.Columns("UnitFaceValue").VisibleIndex = 5

        '-------------------------------------------

        gvRR.Columns("sendFreezeUnit").Caption = "Freeze Unit"
        ' This is the single editable column, tinted to stand out. Edits to it raise
        ' CellValueChanged, which updates selection and the totals.
        gvRR.Columns("sendFreezeUnit").OptionsColumn.AllowEdit = True
        gvRR.Columns("sendFreezeUnit").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("sendFreezeUnit").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("sendFreezeUnit").DisplayFormat.FormatType = FormatType.Numeric
        gvRR.Columns("sendFreezeUnit").DisplayFormat.FormatString = "N2"
        gvRR.Columns("sendFreezeUnit").VisibleIndex = 6
        gvRR.Columns("sendFreezeUnit").AppearanceCell.BackColor = Color.LightGoldenrodYellow

        '-------------------------------------------

        gvRR.Columns("PurchaseDate").Caption = "Purchase Date"
        gvRR.Columns("PurchaseDate").OptionsColumn.AllowEdit = False
        gvRR.Columns("PurchaseDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("PurchaseDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("PurchaseDate").DisplayFormat.FormatType = FormatType.DateTime
        gvRR.Columns("PurchaseDate").VisibleIndex = 7

        '-------------------------------------------

        gvRR.Columns("MaturityDate").Caption = "Bond Maturity Date"
        gvRR.Columns("MaturityDate").OptionsColumn.AllowEdit = False
        gvRR.Columns("MaturityDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MaturityDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("MaturityDate").DisplayFormat.FormatType = FormatType.DateTime
        gvRR.Columns("MaturityDate").VisibleIndex = 8

        '-------------------------------------------

        gvRR.Columns("qInvType").Caption = "Inv Type"
        gvRR.Columns("qInvType").OptionsColumn.AllowEdit = False
        gvRR.Columns("qInvType").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qInvType").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns("qInvType").VisibleIndex = 9

        '-------------------------------------------------------

        gvRR.Appearance.FooterPanel.TextOptions.HAlignment = HorzAlignment.Center
        ' The footer's centred alignment takes effect only with UseTextOptions set.
        gvRR.Appearance.FooterPanel.Options.UseTextOptions = True

        ' Runs last, so the widths fit the captions and number formats set above.
        gvRR.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Mirrors the maturity check box onto the placement check box. The placement handler sets this
    ''' box back to the value it already holds, so the two stay equal and the chain stops.
    ''' </summary>
    Private Sub ceMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles ceMaturityDate.EditValueChanged

        If ceMaturityDate.EditValue = True Then
            cePlacementDate.EditValue = True
        Else
            cePlacementDate.EditValue = False
        End If

    End Sub

    ''' <summary>
    ''' Switches between back-dated and current-date entry. Back date unlocks the placement date and
    ''' moves the placement and value dates to the date UtilityService.GetBoBizDate(0, -1) returns.
    ''' Current date locks the placement date to dtBoBizDate and sets maturity 30 days after it. In
    ''' edit mode, while firstEdit is True, only the lock and the mirroring happen, so the stored
    ''' dates are kept.
    ''' </summary>
    Private Sub cePlacementDate_EditValueChanged(sender As Object, e As EventArgs) Handles cePlacementDate.EditValueChanged

        If lblEditMode.Text = "" Then

            If cePlacementDate.EditValue = True Then 'Back Date

                ceMaturityDate.EditValue = True
                dePlacementDate.Enabled = True

                dePlacementDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
                deValueDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)

            Else 'Curr Date

                ' The cap is set before the value so the new date is inside the allowed range when
                ' it is assigned.
                dePlacementDate.Properties.MaxValue = dtBoBizDate
                ' Assigning the placement date raises its own EditValueChanged, which copies it to
                ' the value date and may reload the grid. The maturity assignment below can reload
                ' it again.
                dePlacementDate.DateTime = dtBoBizDate

                dePlacementDate.Enabled = False

                deValueDate.DateTime = dtBoBizDate

                ceMaturityDate.EditValue = False

                ' Day D as business date gives maturity D + 30 calendar days.
                deMaturityDate.DateTime = dtBoBizDate.AddDays(30)

            End If

        Else

            If cePlacementDate.EditValue = True Then 'Back Date

                ceMaturityDate.EditValue = True
                dePlacementDate.Enabled = True

                If firstEdit = False Then
                    dePlacementDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
                    deValueDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
                End If

            Else 'Curr Date

                ceMaturityDate.EditValue = False
                dePlacementDate.Enabled = False

                If firstEdit = False Then
                    dePlacementDate.Properties.MaxValue = dtBoBizDate
                    dePlacementDate.DateTime = dtBoBizDate
                    deValueDate.DateTime = dtBoBizDate

                    deMaturityDate.DateTime = dtBoBizDate.AddDays(30)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The value date always follows the placement date. A reload then happens only for REPO with a
    ''' fund chosen: in add mode only when FillGridDate is True, in edit mode through FillEditGrid
    ''' unless firstEdit is set. REVERSEREPO and other choices leave the grid as it is.
    ''' </summary>
    Private Sub dePlacementDate_EditValueChanged(sender As Object, e As EventArgs) Handles dePlacementDate.EditValueChanged

        deValueDate.DateTime = dePlacementDate.DateTime

        If lblEditMode.Text = "" Then

            If cmbFundCode.EditValue <> "" And rgRROD.Text = "REPO" Then
                ' Columns are cleared first so the reload rebuilds them from the new table before
                ' formatting.
                gvRR.Columns.Clear()
                If FillGridDate = True Then
                    FillGrid()
                End If
            Else
                If rgRROD.EditValue = "REVERSEREPO" Then

                End If
            End If
        Else
            If firstEdit = False Then
                If cmbFundCode.EditValue <> "" And rgRROD.Text = "REPO" Then
                    gvRR.Columns.Clear()
                    FillEditGrid()
                Else
                    If rgRROD.EditValue = "REVERSEREPO" Then

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same reload rule as the placement date, except that add mode reloads unconditionally,
    ''' without the FillGridDate check.
    ''' </summary>
    Private Sub deMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles deMaturityDate.EditValueChanged

        If lblEditMode.Text = "" Then

            If cmbFundCode.EditValue <> "" And rgRROD.Text = "REPO" Then
                gvRR.Columns.Clear()
                FillGrid()
            Else
                If rgRROD.EditValue = "REVERSEREPO" Then

                End If
            End If
        Else
            If firstEdit = False Then
                If cmbFundCode.EditValue <> "" And rgRROD.Text = "REPO" Then
                    gvRR.Columns.Clear()
                    FillEditGrid()
                Else
                    If rgRROD.EditValue = "REVERSEREPO" Then

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves only when currency, institution, fund, source account and type are chosen and amount
    ''' and rate are non-zero. The counterparty short name from the CshCP lookup is combined with a
    ''' type prefix and the currency into a security code, which must already exist before SaveData
    ''' runs.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        '=================================================================================================
        If cmbCurrency.Text <> "" And cmbFI.Text <> "" And cmbFundCode.Text <> "" And cmbSourceBankAcc.Text <> "" And ceAmount.Value <> 0 And ceRate.Value <> 0 And rgRROD.Text <> "" Then

            Dim strShortName As String
            strShortName = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP",
                                                    "aaCshCounterPartyPdf",
                                                    "qCPCode",
                                                    cmbFI.Text,
                                                    "")

            Dim strSecurityCode As String
            If rgRROD.Text = "REPO" Then
                ' For example, REPO with currency "USD" and short name "ABC" gives "RER*USD*ABC".
                ' REVERSEREPO uses "REG" and OVERDRAFT uses "RDR".
                strSecurityCode = "RER*" & cmbCurrency.Text & "*" & strShortName
            ElseIf rgRROD.Text = "REVERSEREPO" Then
                strSecurityCode = "REG*" & cmbCurrency.Text & "*" & strShortName
            ElseIf rgRROD.Text = "OVERDRAFT" Then
                strSecurityCode = "RDR*" & cmbCurrency.Text & "*" & strShortName
            End If

            ' A missing security code stops the save, and the message shows the exact code that
            ' was looked up.
            If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qCshLink", strSecurityCode, "aaCshSecurityPdf", "") = False Then
                MessageBox.Show(strMsgSecurityCodeNotFound & vbCrLf & strSecurityCode, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If rgRROD.Text = "REPO" Then

                If lblEditMode.Text = "" Then 'AddNew
                    SaveData()
                Else 'Edit
                    SaveData()
                End If

            ElseIf rgRROD.Text = "REVERSEREPO" Then
                SaveData()
            ElseIf rgRROD.Text = "OVERDRAFT" Then
                SaveData()
            End If
            '=================================================================================================

        Else
            ' Each missing field is painted red. The rate, amount and source-account change
            ' handlers below restore the normal colour once those fields change.
            If cmbCurrency.Text = "" Then
                cmbCurrency.BackColor = System.Drawing.Color.Red
            End If

            If cmbFI.Text = "" Then
                cmbFI.BackColor = System.Drawing.Color.Red
            End If

            If cmbFundCode.Text = "" Then
                cmbFundCode.BackColor = System.Drawing.Color.Red
            End If

            If cmbSourceBankAcc.Text = "" Then
                cmbSourceBankAcc.BackColor = System.Drawing.Color.Red
            End If

            If ceAmount.Value = 0 Then
                ceAmount.BackColor = Color.Red
            End If

            If ceRate.Value = 0 Then
                ceRate.BackColor = Color.Red
            End If

            ' With no type chosen the message asks for the type; otherwise it asks for the
            ' remaining fields.
            If rgRROD.Text = "" Then
                MessageBox.Show("Error! Please select ReverseRepo or OverDraft first.")
            Else
                MessageBox.Show("Error! Please insert all the information.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Zero or above restores the normal colour and a negative rate stays red. A zero rate passes
    ''' here but is still rejected on save. The amount handler below follows the same rule.
    ''' </summary>
    Private Sub ceRate_ValueChanged(sender As Object, e As EventArgs) Handles ceRate.ValueChanged

        If ceRate.EditValue >= 0 Then
            ceRate.BackColor = Color.LightGoldenrodYellow
        Else
            ceRate.BackColor = Color.Red
        End If

    End Sub

    Private Sub ceAmount_ValueChanged(sender As Object, e As EventArgs) Handles ceAmount.ValueChanged

        If ceAmount.EditValue >= 0 Then
            ceAmount.BackColor = Color.LightGoldenrodYellow
        Else
            ceAmount.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Any text change clears the red marking, whether or not the new text is empty.
    ''' </summary>
    Private Sub cmbSourceBankAcc_TextChanged(sender As Object, e As EventArgs) Handles cmbSourceBankAcc.TextChanged
        cmbSourceBankAcc.BackColor = Color.LightGoldenrodYellow
    End Sub
End Class
