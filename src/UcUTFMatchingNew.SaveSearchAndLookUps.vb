' Drives a matching screen whose behaviour depends on the account type combo: changing it clears
' the grid and shared table DT, reshapes the panels and grid, and re-triggers the transaction-mode
' handler so the transaction-code list is rebuilt. Search opens a listing dialog, copies the
' chosen order's details into the header controls and class fields, then calls GetUTFPrice and
' LoadGrid. Save builds a table from the grid (every row for "CASH", checked rows otherwise),
' checks unit rounding and hands it to the RadarUTF service. Lookup combos fill on demand through
' LoadCmb, keyed by the control's name.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Partial Public Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Handle Appearance"

    ''' <summary>
    ''' Starts from a known state (the four special columns and every column in gridviews visible,
    ''' numbered in collection order), then applies the settings for the current account type value:
    ''' "CASH" makes the amount columns read-only with single-row selection, "PRS" groups by the
    ''' original UTF ID with checkbox selection, and any other value is like "PRS" without grouping.
    ''' </summary>
    Private Sub HandleGridAppearance()

        ' VisibleIndex numbering starts at 1, so three columns in gridviews get positions 1, 2 and
        ' 3 in the order they are enumerated.
        Dim i As Integer = 1

        ' These are reset first because the "CASH" and other branches hide some of them; without
        ' the reset, switching back to "PRS" would leave them hidden.
        gvColPRSOriUTFID.Visible = True
        gvColSettleDate.Visible = True
        gvColValueDate.Visible = True
        gvColTranPrice.Visible = True
        For Each grid As DevExpress.XtraGrid.Columns.GridColumn In gridviews
            grid.Visible = True
            grid.VisibleIndex = i
            i += 1
        Next

        Select Case cmbAccountType.EditValue
            Case "CASH"


                ' A GroupIndex of -1 removes the grouping that the "PRS" branch applies, so the
                ' grid shows flat rows again.
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
                gvColSettleDate.Visible = False
                gvColValueDate.Visible = False
                gvColTranPrice.Visible = False

                gvColTranUnit.OptionsColumn.AllowEdit = False
                gvColProceed.OptionsColumn.AllowEdit = False
                gvColBankCharges.OptionsColumn.AllowEdit = False
                gvColUpfrontCharge.OptionsColumn.AllowEdit = False
                gvColUpfrontRebate.OptionsColumn.AllowEdit = False
                gvColServiceFee.OptionsColumn.AllowEdit = False
                gvColGSTAmount.OptionsColumn.AllowEdit = False

                gvColTranUnit.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColProceed.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColBankCharges.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColUpfrontCharge.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColUpfrontRebate.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColServiceFee.AppearanceCell.BackColor = Color.WhiteSmoke
                gvColGSTAmount.AppearanceCell.BackColor = Color.WhiteSmoke

                ' With MultiSelect off, at most one row is selected; in CASH mode the Save handler
                ' ignores the selection and sends the whole data source.
                GridView.OptionsSelection.MultiSelect = False
                GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
                GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.False

                ' Mixed summaries cover the selected rows only when two or more are selected and
                ' otherwise cover all rows, so with single selection here the totals effectively
                ' span every row.
                gvColTranUnit.SummaryItem.Mode = SummaryMode.Mixed
                gvColProceed.SummaryItem.Mode = SummaryMode.Mixed
                gvColBankCharges.SummaryItem.Mode = SummaryMode.Mixed
                gvColUpfrontCharge.SummaryItem.Mode = SummaryMode.Mixed
                gvColUpfrontRebate.SummaryItem.Mode = SummaryMode.Mixed
                gvColServiceFee.SummaryItem.Mode = SummaryMode.Mixed
                gvColGSTAmount.SummaryItem.Mode = SummaryMode.Mixed

            Case "PRS"

                ' Grouping by the original UTF ID adds group rows to the view, which is why the
                ' Save handler skips group row handles.
                gvColPRSOriUTFID.GroupIndex = 0

                gvColTranUnit.OptionsColumn.AllowEdit = True
                gvColProceed.OptionsColumn.AllowEdit = True
                gvColBankCharges.OptionsColumn.AllowEdit = True
                gvColUpfrontCharge.OptionsColumn.AllowEdit = True
                gvColUpfrontRebate.OptionsColumn.AllowEdit = True
                gvColServiceFee.OptionsColumn.AllowEdit = True
                gvColGSTAmount.OptionsColumn.AllowEdit = True

                gvColTranUnit.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColProceed.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColBankCharges.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColUpfrontCharge.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColUpfrontRebate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColServiceFee.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColGSTAmount.AppearanceCell.BackColor = Color.LightGoldenrodYellow


                ' Checkbox row selection lets the user tick the rows to save; non-CASH saves take
                ' only the selected rows.
                GridView.OptionsSelection.MultiSelect = True
                GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
                GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.True

                ' AllRows keeps the footer totals over every row regardless of which rows are
                ' ticked.
                gvColTranUnit.SummaryItem.Mode = SummaryMode.AllRows
                gvColProceed.SummaryItem.Mode = SummaryMode.AllRows
                gvColBankCharges.SummaryItem.Mode = SummaryMode.AllRows
                gvColUpfrontCharge.SummaryItem.Mode = SummaryMode.AllRows
                gvColUpfrontRebate.SummaryItem.Mode = SummaryMode.AllRows
                gvColServiceFee.SummaryItem.Mode = SummaryMode.AllRows
                gvColGSTAmount.SummaryItem.Mode = SummaryMode.AllRows


            Case Else

                ' Reached for any account type value other than "CASH" and "PRS"; the settings
                ' match "PRS" except that there is no grouping and the original UTF ID column is
                ' hidden.
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
                gvColTranUnit.OptionsColumn.AllowEdit = True
                gvColProceed.OptionsColumn.AllowEdit = True
                gvColBankCharges.OptionsColumn.AllowEdit = True
                gvColUpfrontCharge.OptionsColumn.AllowEdit = True
                gvColUpfrontRebate.OptionsColumn.AllowEdit = True
                gvColServiceFee.OptionsColumn.AllowEdit = True
                gvColGSTAmount.OptionsColumn.AllowEdit = True

                gvColTranUnit.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColProceed.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColBankCharges.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColUpfrontCharge.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColUpfrontRebate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColServiceFee.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                gvColGSTAmount.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                GridView.OptionsSelection.MultiSelect = True
                GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
                GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.True

                gvColTranUnit.SummaryItem.Mode = SummaryMode.AllRows
                gvColProceed.SummaryItem.Mode = SummaryMode.AllRows
                gvColBankCharges.SummaryItem.Mode = SummaryMode.AllRows
                gvColUpfrontCharge.SummaryItem.Mode = SummaryMode.AllRows
                gvColUpfrontRebate.SummaryItem.Mode = SummaryMode.AllRows
                gvColServiceFee.SummaryItem.Mode = SummaryMode.AllRows
                gvColGSTAmount.SummaryItem.Mode = SummaryMode.AllRows
        End Select

        ' Called last so column widths are fitted after all visibility and grouping changes.
        GridView.BestFitColumns()

    End Sub

#End Region

    ''' <summary>
    ''' Runs only when dvpCashAcc validates. The service receives a True flag for "CASH", the value
    ''' and settle dates, and the settle group text. Success resets the screen through Initialise; a
    ''' handled exception reloads the grid instead.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Try
            Dim psMsg As String = ""

            If dvpCashAcc.Validate Then

                ' Commits pending edits in DT so its rows are marked Unchanged before their values
                ' are copied.
                DT.AcceptChanges()

                Dim Saving_DT As New RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRetailDataTable

                If cmbAccountType.EditValue = "CASH" Then
                    ' For "CASH" the grid's data source replaces the freshly created table, so
                    ' every row in the grid is saved, not just a selection.
                    Saving_DT = Grid_Data.DataSource
                Else
                    Dim oRow As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRetailRow

                    ' GetSelectedRows returns row handles; with "PRS" grouping active, group rows
                    ' can appear here and carry negative handles.
                    Dim rowhandle() As Integer = GridView.GetSelectedRows

                    ' Nothing ticked means nothing to save, so the user is warned and the service
                    ' is never called.
                    If rowhandle.Count = 0 Then
                        MessageBox.Show("No Data Selected!", "Select Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    For j = 0 To rowhandle.Length - 1

                        If GridView.IsGroupRow(rowhandle(j)) Then
                            Continue For
                        End If

                        ' ItemArray is assigned by position, so the row found in DT must have its
                        ' columns in the same order as this table.
                        oRow = Saving_DT.NewspUTFMatchingProcessRetailRow
                        ' Each selected row is matched back to DT by its UTF transaction ID, so
                        ' the saved values come from the table rather than from the grid display.
                        oRow.ItemArray = DT.FindByqUTFTrnID(GridView.GetRowCellValue(rowhandle(j), gvColUTFTrnID)).ItemArray
                        Saving_DT.Rows.Add(oRow)
                    Next

                End If

                ' A False result aborts the save before any service call; any message to the user
                ' is left to that check.
                If Not ValidateUnitRoundingBeforeSave(Saving_DT) Then
                    Exit Sub
                End If

                'save here
                If Not FendarenServices.RadarUTFService.SaveUTFMatchingRetailTrn(Saving_DT, IIf(cmbAccountType.EditValue = "CASH", True, False), dtpValueDate.EditValue, dtpSettleDate.EditValue, txtSettleGroup.Text, psMsg) Then
                    ' psMsg is passed to the service call and its text is appended after "Process
                    ' Aborted!" when the call returns False.
                    MessageBox.Show("Process Aborted!" + vbCrLf + psMsg, "Matching Process Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Saved!", "Matching Process Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Initialise()
                End If

            End If

        Catch ex As Exception
            ' The exception policy decides whether to rethrow; if it does not, the grid is
            ' reloaded so the user sees the current data after the failed save.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            LoadGrid()
        End Try

    End Sub

#Region "Load Combo Box"

    ''' <summary>
    ''' Chooses the data by the upper-cased control name, so names that match no case load nothing.
    ''' v_sKey is the typed filter text; with the default empty key the full list is loaded.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBSTOCKCODE"
                    ' Stock codes come from the shared quick-load helper under the
                    ' "UTFSECURITYSDF" key with no further filters.
                    Call ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    Dim CPCodeDT As New DataTable

                    Dim CpDT As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                    ' Counterparty codes are taken from position rows uploaded as 'A' or 'AA' that
                    ' carry an order ID, joined to the counterparty table for the name.
                    CpDT = FendarenServices.UtilityService.GetLookUpData("A.qCPCode|B.CPName",
                                                                      "FoUTFPositionTrn A LEFT OUTER JOIN aaAAACounterPartySdf B ON A.qCPCode=B.qCPCode",
                                                                      v_sKey, "A.Uploaded IN ('A','AA') AND A.qUTFOrderID <> ''",
                                                                      Nothing, Nothing)
                    'tis bfore post + all
                    If v_sKey = Nothing Then
                        ' In VB a string compared with Nothing is treated as empty, so this branch
                        ' also runs for the default "" key, adding the ALL row whenever no text
                        ' was typed.
                        Dim oRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        oRow = CpDT.NewGeneralLookUpRow
                        ' "%%" stands for every counterparty; btnSearch_Click replaces it with the
                        ' counterparty chosen in the listing dialog.
                        oRow.Item("qCPCode") = "%%"
                        oRow.Item("CPName") = "ALL"
                        CpDT.Rows.InsertAt(oRow, 0)
                    End If

                    ' The lookup returns one row per matching position row, so a distinct copy
                    ' over code and name keeps each counterparty once.
                    CPCodeDT = CpDT.DefaultView.ToTable(True, "qCPCode", "CPName")

                    ' Column names, captions and widths are pipe-separated lists matched by
                    ' position: code at 100 and name at 250.
                    Call ModClientUtility.SetCMB(v_ObjCmb, CPCodeDT, "qCPCode|CPName", MYLanguage.Str_CPCode + "|" + MYLanguage.Str_CPName, "100|250", 0, 0)

                Case "CMBORDERID"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' Order IDs are limited to the counterparty currently in cmbCPCode; single
                    ' quotes in its value are doubled so it stays a valid SQL string literal, and
                    ' DISTINCT with ascending order gives one sorted entry per order.
                    dt = FendarenServices.UtilityService.GetLookUpData("DISTINCT qUTFOrderID", "FoUTFPositionTrn",
                                                                    v_sKey, "qUTFOrderID<>'' And qCPCode = '" & Replace(Convert.ToString(cmbCPCode.EditValue), "'", "''") & "' AND Uploaded IN ('A','AA')",
                                                                    Nothing, "qUTFOrderID ASC")
                    Call ModClientUtility.SetCMB(v_ObjCmb, dt, "qUTFOrderID", "Order ID", "100", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The ellipsis button reloads the full list (no filter key) and opens the popup; the delete
    ''' button clears the value. sender is late-bound, so it must be a control that has ShowPopup
    ''' and SetMyValue.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then

                LoadCmb(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = ButtonPredefines.Delete Then

                sender.SetMyValue("")

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Typed text becomes the filter key for LoadCmb, so the list is reloaded to match what was
    ''' entered and reopened; an empty string still passes the Nothing check and loads the full
    ''' list.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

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

#End Region

    ''' <summary>
    ''' Requires dvpCP to validate. Clears the grid and the stock, transaction and order fields,
    ''' then lets the user pick an order in the listing dialog; the grid is only reloaded when an
    ''' order ID comes back.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        Try
            If dvpCP.Validate Then

                Grid_Data.DataSource = Nothing
                cmbStockCode.SetMyValue("")
                txtStockName.Text = ""
                cmbTrnCode.Text = ""

                txtOrderID.Text = ""

                ' The listing is opened with "A", the selected counterparty, account type and
                ' transaction mode, which narrow the orders it offers.
                Using gf_UTFFoTrnListing As New FormUTFFoTrnListing("A", cmbCPCode.EditValue, cmbAccountType.EditValue, CmbTranMode.EditValue)
                    gf_UTFFoTrnListing.ShowDialog()
                    ' Called after ShowDialog returns but inside the Using block, so the dialog is
                    ' still alive when its choice is read into the class fields.
                    gf_UTFFoTrnListing.GetUTFFoOrderID(sUTFOrderID, sStockCode, sTrnGrp, sSelCPCode, dtValueDate, sStockName, False, "", "", DateTime.MinValue, "")
                End Using

                ' When ALL ("%%") was searched, the counterparty of the chosen order becomes the
                ' combo value so later order-ID lookups filter on it.
                If cmbCPCode.EditValue = "%%" Then
                    cmbCPCode.SetMyValue(sSelCPCode)
                End If

                cmbTrnCode.Text = sTrnGrp
                cmbStockCode.SetMyValue(sStockCode)
                txtStockName.Text = sStockName
                dtpValueDate.EditValue = dtValueDate
                txtOrderID.Text = sUTFOrderID

                ' An empty order ID leaves the grid cleared; otherwise the summary flag is set and
                ' the price is fetched before the grid is loaded.
                If sUTFOrderID <> "" Then
                    bSumCalc = True
                    GetUTFPrice()
                    LoadGrid()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#Region "Global Functions"

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs)

        Try
            ' Takes the grid's current table back into DT and commits it, then rebinds and refits
            ' the columns.
            DT = Grid_Data.DataSource()
            DT.AcceptChanges()

            Grid_Data.DataSource = DT
            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the transaction-code list for the chosen mode. Non-CASH account types get a leading
    ''' "ALL", so SelectedIndex 0 picks "ALL" there; under "CASH" with mode 1 the list is "Switch
    ''' In", "Switch Out" and "Switch In" is selected. A mode index of -1 matches no branch and
    ''' leaves at most the "ALL" entry with nothing selected.
    ''' </summary>
    Private Sub CmbTranMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTranMode.SelectedIndexChanged

        Try
            cmbTrnCode.Properties.Items.Clear()
            ' The account type is read here, so it must already be set before this handler runs,
            ' as cmbAccountType_SelectedIndexChanged ensures.
            If cmbAccountType.EditValue <> "CASH" Then
                cmbTrnCode.Properties.Items.Add("ALL")
            End If

            If CmbTranMode.SelectedIndex = 0 Then
                cmbTrnCode.Properties.Items.Add("Purchase")
                cmbTrnCode.Properties.Items.Add("Sale")
                cmbTrnCode.Properties.Items.Add("Cancel")
                cmbTrnCode.SelectedIndex = 0
            ElseIf CmbTranMode.SelectedIndex = 1 Then
                cmbTrnCode.Properties.Items.Add("Switch In")
                cmbTrnCode.Properties.Items.Add("Switch Out")
                cmbTrnCode.SelectedIndex = 0
            ElseIf CmbTranMode.SelectedIndex = 2 Then
                cmbTrnCode.Properties.Items.Add("Transfer In")
                cmbTrnCode.Properties.Items.Add("Transfer Out")
                cmbTrnCode.SelectedIndex = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Resets the screen for the new account type: index 0 is the only one that enables the dates,
    ''' shows the totals and settle group, and docks the retail group to the top; index 1 sets
    ''' iPRSFlag and index 2 sets iEPFFlag, with the other flag cleared.
    ''' </summary>
    Private Sub cmbAccountType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccountType.SelectedIndexChanged
        Try
            Grid_Data.DataSource = Nothing
            ' Clearing DT as well as unbinding the grid drops rows loaded under the previous
            ' account type, so they cannot be saved under the new one.
            DT.Clear()

            Select Case cmbAccountType.SelectedIndex

                Case 0


                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = True
                    dtpSettleDate.Enabled = True
                    grpTotal.Visible = True
                    grpRetail.Dock = DockStyle.Top

                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""

                    txtSettleGroup.Visible = True
                    lblSettleGroup.Visible = True
                    grpDate.Visible = True
                    iPRSFlag = 0
                    iEPFFlag = 0
                Case 1
                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = False
                    dtpSettleDate.Enabled = False
                    grpTotal.Visible = False
                    grpRetail.Dock = DockStyle.Fill
                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""

                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    grpDate.Visible = False
                    iPRSFlag = 1
                    iEPFFlag = 0

                Case 2
                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = False
                    dtpSettleDate.Enabled = False
                    grpTotal.Visible = False
                    grpRetail.Dock = DockStyle.Fill
                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""

                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    grpDate.Visible = False
                    iPRSFlag = 0
                    iEPFFlag = 1 'EPF

            End Select

            ' Applied after the panels are set so the grid columns and selection mode match the
            ' new account type value.
            HandleGridAppearance()
            ' Setting -1 before 0 guarantees the second assignment is a change, so the
            ' transaction-mode handler always fires and rebuilds the transaction codes with or
            ' without "ALL" for the new account type.
            CmbTranMode.SelectedIndex = -1
            CmbTranMode.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
