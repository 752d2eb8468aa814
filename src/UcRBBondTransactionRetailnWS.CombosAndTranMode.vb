' Handles events for a bond transaction screen that works in three modes: buy, sell and edit. The
' mode combo picks the grid view and sets sTrnMode, which the limit-details dialog later reads.
' Date and face-value edits recompute accrued interest, and price or margin edits recompute the
' capital values. Lookup combos are filled on demand through LoadCmbCtrl. In sell mode, listing
' holdings fills the grid from a holding dialog and filters the rows by what the user picked
' there. Each handler passes its exceptions to ExceptionPolicy under "PresentationPolicy" and
' rethrows only when the policy returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenServiceRef

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shared by all three grid views, with sender late-bound so FocusedColumn and
    ''' GetFocusedRowCellValue resolve at run time. Only a double-click in the MaxLimitAdj column
    ''' opens the limit dialog. That dialog gets the focused row's fund code, the selected bond and
    ''' the current sTrnMode.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles gcBondPurchaseView.DoubleClick, gcBondEditView.DoubleClick, gcBondSellView.DoubleClick
        Try
            If sender.FocusedColumn.FieldName = "MaxLimitAdj" Then
                Dim frmLimitDetails As New FormLimitDetails
                frmLimitDetails.Set_Parameters(sender.GetFocusedRowCellValue("qFundCode").ToString, cmbBndStock.EditValue, sTrnMode, "A", 0, 1, 0)
                frmLimitDetails.ShowDialog()
                frmLimitDetails.Dispose()
            End If
        Catch ex As Exception
            ' When the policy returns False the exception is swallowed and the screen stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gcBondPurchaseView.InvalidRowException
        ' NoAction suppresses the grid's default error prompt when row validation fails.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Delete removes the focused row through DeleteGridRow, and marking the key handled stops the
    ''' grid from also processing it.
    ''' </summary>
    Private Sub gcBondPurchaseView_KeyDown(sender As Object, e As KeyEventArgs) Handles gcBondPurchaseView.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                Dim p_Row As Integer
                p_Row = gcBondPurchaseView.FocusedRowHandle
                DeleteGridRow(p_Row)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_KeyUp(sender As Object, e As KeyEventArgs) Handles gcBondPurchaseView.KeyUp
        Try
            Dim p_Row As Integer
            ' p_Row is the last row's index, or -1 when the grid has no rows.
            p_Row = gcBondPurchaseView.RowCount - 1
            If btnBondSave.Text = "U&pdate" Then Exit Sub
            ' Key code 45 is Keys.Insert. A new row is added only if the grid is empty or the last
            ' row already has a nonzero AllocateUnit. For example, if the last row's units are
            ' still 0, Insert does nothing. In update mode the check above exits first.
            If e.KeyCode = 45 AndAlso (gcBondPurchaseView.GetRowCellValue(p_Row, "AllocateUnit") <> 0 Or p_Row < 0) Then
                AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opening the popup as soon as the fund-code editor appears shows the fund list without a
    ''' second click. The cast assumes that column's editor is a LookUpEdit.
    ''' </summary>
    Private Sub gcBondPurchaseView_ShownEditor(sender As Object, e As EventArgs) Handles gcBondPurchaseView.ShownEditor
        Try
            Dim GV As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim cFocusCol As DevExpress.XtraGrid.Columns.GridColumn
            cFocusCol = GV.FocusedColumn
            If cFocusCol Is gccFundCode Then
                CType(GV.ActiveEditor, DevExpress.XtraEditors.LookUpEdit).ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub calcPriceCalc_LostFocus(sender As Object, e As EventArgs) Handles calcPriceCalc.LostFocus
        Try
            ' Price and yield are recalculated before focus moves on to the margin field.
            RecalcPriceYield()
            CalcMargin.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves several controls, so sender.name tells which one fired. Nothing is
    ''' computed until a bond is selected.
    ''' </summary>
    Private Sub calcTtlFaceValue_LostFocus(sender As Object, e As EventArgs) Handles calcTtlFaceValue.LostFocus, txtFrequency.EditValueChanged, dtpNCD.LostFocus, dtpLCD.LostFocus, dtpDealDate.LostFocus, dtpValueDate.LostFocus, cmbBndStock.LostFocus, TxtTotalFaceValue.LostFocus
        Try
            If cmbBndStock.Text = "" Then
                Exit Sub
            End If
            ' A deal-date change makes the accounting date equal the deal date. The value date
            ' becomes GetWorkDay applied to the deal date with an offset of 2.
            If sender.name = "dtpDealDate" Then
                dtpAccDate.DateTime = dtpDealDate.DateTime
                dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
            End If
            ' Accrued interest comes back per 100 of face value, is scaled by face/100,
            ' currency-rounded in the settlement currency and then rounded to 2 decimals away from
            ' zero. For example, 1.25 on a face of 1,000,000 gives 12,500.00. A zero face value
            ' leaves the previous figure untouched.
            If calcTtlFaceValue.Value <> 0 Then
                calcAccInt.Value = Math.Round(FendarenServices.UtilityService.CurrencyRound(FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, dtpNCD.DateTime, CalcCoupon.Value, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), 0, 0, dtpMaturityDt.DateTime, FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1-Jan-1999"), dtIssueDate) * calcTtlFaceValue.Value / 100, txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo chosen by its control name, passing v_skey to the lookup as a search
    ''' key. Names not listed here are left unchanged.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim v_Properties = v_ObjCtrl.Properties
        Dim sDColumns As String
        Dim sDColumnCaptions As String
        Dim sDColumnWidths As String
        Dim DTlookup As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "cmbCounterParty"
                    sDColumns = "qCPCode|CPName"
                    sDColumnCaptions = "Counter Party Code|Counter Party Name"
                    sDColumnWidths = "100|250"
                    ' Only active counterparties whose qCPType is 2, 3 or 4 are offered.
                    DTlookup = FendarenServices.UtilityService.GetLookUpData(sDColumns, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, DTlookup, sDColumns, sDColumnCaptions, sDColumnWidths, 0, 0)
                Case "cmbBndStock"
                    ' When the mode combo's second entry is selected, bonds come from the holding
                    ' source. Otherwise they come from active securities. Both lists keep only
                    ' bonds maturing on or after the back-office business date.
                    If CmbBndTranMode.SelectedIndex = 1 Then
                        QuickCMBLoad("BNDSECURITYPDF_HOLDING", v_ObjCtrl, v_skey, "qProductType = 'BND' and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                    Else
                        QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey, "qProductType = 'BND' and Inactive =0 and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                    End If
                Case "cmbInvType"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbAutoIncWithdrawal"
                    ' A fixed Yes/No list with codes 1 and 0, built locally, so v_skey has no
                    ' effect here.
                    Dim dtAutoIncWithdrawal As New DataTable
                    dtAutoIncWithdrawal.Columns.Add("Code", GetType(Integer))
                    dtAutoIncWithdrawal.Columns.Add("Desc", GetType(String))
                    dtAutoIncWithdrawal.Rows.Add(1, "Yes")
                    dtAutoIncWithdrawal.Rows.Add(0, "No")

                    With cmbAutoIncWithdrawal
                        .DataSource = dtAutoIncWithdrawal
                        .ValueMember = "Code"
                        .DisplayMember = "Desc"
                        .Columns.Clear()
                        .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Desc", "Auto Income Withdrawal"))
                        .NullText = ""
                    End With

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A Close-kind button reloads the full list with no search key and then opens the popup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is compared as empty, so blank text is skipped.
            ' Any other typed text becomes the search key for the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub CmbBndTranMode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbBndTranMode.EditValueChanged
        Try
            ' Init2 resets the screen before the mode-specific settings below are applied. Text
            ' matching none of the cases keeps whatever Init2 left.
            Init2()
            Select Case CmbBndTranMode.Text.ToUpper
                Case "BUY"
                    picBuySell.Image = My.Resources.Fendaren_Char_Buy
                    btnListHolding.Enabled = False
                    gccHolding.Visible = False
                    btnUploadedTrn.Enabled = False
                    gcBondPurchase.DataSource = Nothing
                    gcBondPurchase.MainView = gcBondPurchaseView
                    ' The view is assigned before AddNewRow so the blank entry row lands in the
                    ' purchase view.
                    gcBondPurchaseView.AddNewRow()
                    lbltext.Visible = True
                    sTrnMode = "B"
                Case "SELL"
                    picBuySell.Image = My.Resources.Fendaren_Char_Sell
                    btnListHolding.Enabled = True
                    btnUploadedTrn.Enabled = False
                    gccHolding.Visible = True
                    BtnProRateFill.Visible = True
                    BtnProRateFill.Enabled = True
                    gcBondPurchase.MainView = gcBondSellView
                    lbltext.Visible = False
                    sTrnMode = "S"
                    gcBondPurchase.DataSource = Nothing
                Case "EDIT"
                    picBuySell.Image = My.Resources.Fendaren_Char_Edit
                    gcBondPurchase.MainView = gcBondEditView
                    btnListHolding.Enabled = False
                    btnUploadedTrn.Enabled = True
                    lbltext.Visible = False
                    sTrnMode = "E"
                    ' The wholesale profit and client price/yield columns show only when bWSFlag
                    ' is set.
                    gcEditWSProfit.Visible = bWSFlag
                    gcEditPricetoClient.Visible = bWSFlag
                    gcEditYieldtoClient.Visible = bWSFlag
                    gcBondPurchase.DataSource = Nothing
            End Select

            ' Print stays disabled after any mode change.
            btnPrint.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub calcTtlFaceValue_ValueChanged(sender As Object, e As EventArgs) Handles calcTtlFaceValue.ValueChanged
        ' Capital value is face times price over 100, so a face of 500,000 at 98.5 gives 492,500.
        ' The wholesale capital uses the margin instead of the price.
        txtCapitalValue.EditValue = calcTtlFaceValue.Value * CalcPrice.Value / 100
        txtWSCapitalValue.EditValue = calcTtlFaceValue.Value * CalcMargin.Value / 100
    End Sub

    Private Sub CalcPrice_ValueChanged(sender As Object, e As EventArgs) Handles CalcPrice.ValueChanged
        If cmbBndStock.EditValue = "" Then Exit Sub
        ' A failed PriceLimitCheck turns the field orange-red and shows the breach message.
        ' Passing restores the normal colour and clears the message. Capital is recomputed and
        ' ForceCalc runs either way.
        If PriceLimitCheck() = False Then
            CalcPrice.BackColor = Color.OrangeRed
            LabelControl1.Text = MYLanguage.Str_PriceLimitBreach
            LabelControl1.ForeColor = Color.Red
        Else
            CalcPrice.BackColor = Color.LightGoldenrodYellow
            LabelControl1.Text = ""
        End If
        txtCapitalValue.EditValue = calcTtlFaceValue.Value * CalcPrice.Value / 100
        ForceCalc()

    End Sub

    Private Sub CalcMargin_ValueChanged(sender As Object, e As EventArgs) Handles CalcMargin.ValueChanged
        If cmbBndStock.EditValue = "" Then Exit Sub
        ' A margin change updates only the wholesale capital, not the plain capital value.
        txtWSCapitalValue.EditValue = calcTtlFaceValue.Value * CalcMargin.Value / 100
    End Sub

    Private Sub gcBondPurchaseView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles gcBondPurchaseView.ValidatingEditor
        Dim View As ColumnView = CType(sender, ColumnView)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = View.Columns("UnitFaceValue")
        Dim colunit As DevExpress.XtraGrid.Columns.GridColumn = View.Columns("AllocateUnit")
        Dim colFund As DevExpress.XtraGrid.Columns.GridColumn = View.Columns("qFundCode")
        Dim dtGridSource As DataTable
        Dim iRowCount As Integer

        ' Assumes the grid is bound to a DataTable.
        dtGridSource = gcBondPurchase.DataSource
        Try
            If View.FocusedColumn Is colunit Then
                ' Negative allocated units are rejected and flagged on the units column.
                If e.Value < 0 Then
                    e.Valid = False
                    View.SetColumnError(colunit, "Purchase Units cannot be less than zero")
                Else
                    View.ClearColumnErrors()
                End If
            End If

            ' The duplicate-fund check runs only when total face value is positive. It compares
            ' the new fund code with every row of the bound table. Errors are cleared on each
            ' non-matching row until a match is found. For example, with funds A and B already
            ' present, entering B stops at the second row and marks the edit invalid.
            If calcTtlFaceValue.Value > 0 Then
                If View.FocusedColumn Is colFund Then
                    For iRowCount = 0 To dtGridSource.Rows.Count - 1 Step 1
                        If e.Value = dtGridSource(iRowCount).Item("qFundCode") Then
                            e.Valid = False
                            View.SetColumnError(colFund, "Duplicate fund detected")
                            Exit For
                        Else
                            View.ClearColumnErrors()
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Dim sParcel As String = ""
        Dim sRadarID As String = ""
        Dim napTradeDate As DateTime
        Dim napThruReversal As Integer
        Dim sMandField As String = ""
        Try

            'validate all mandatory field
            If ValidateMandatoryField(sMandField) = False Then
                MessageBox.Show(sMandField, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The last argument is 1 when the accounting date is before the system date, and 0
            ' otherwise.
            Dim FrmRBBndHolding As New FormRBBndHolding(cmbBndStock.Text.ToString(), dtpAccDate.DateTime, dtpValueDate.DateTime, "A", IIf(dtpAccDate.DateTime < dtSysDate.DateTime, 1, 0))
            Cursor = Cursors.WaitCursor
            FrmRBBndHolding.ShowDialog()
            DTgrid = New DataTable
            ' The selected rows come back as a table. The parcel, trade date, master ID and
            ' reversal mode come back through ByRef arguments.
            DTgrid = FrmRBBndHolding.ReturnSelectedMethod(sParcel, napTradeDate, sRadarID, napThruReversal)
            FrmRBBndHolding.Dispose()

            Cursor = Cursors.Default
            '+++ init bond purchas & sell
            For iRowCount As Integer = 0 To DTgrid.Rows.Count - 1 Step 1
                DTgrid(iRowCount).Item("MarketValue") = 0
                DTgrid(iRowCount).Item("AccruedInt") = 0
                DTgrid(iRowCount).Item("Adjustment") = 0
                DTgrid(iRowCount).Item("UpFlag") = "F"
            Next iRowCount

            ' Reversal mode 0 filters to the chosen parcel, sorts by purchase date and then master
            ' ID, and sets method 2. Mode 1 filters to the master ID, and mode 2 to the parcel
            ' without sorting; both set method 1. Any other mode keeps all rows with method 1.
            Select Case napThruReversal
                Case 0
                    DTgrid.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcel)
                    DTgrid.DefaultView.Sort = "PurchaseDate,qMasterID"
                    txtTranMethod.Text = 2
                Case 1
                    DTgrid.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sRadarID)
                    txtTranMethod.Text = 1
                Case 2
                    DTgrid.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcel)
                    txtTranMethod.Text = 1
                Case Else
                    txtTranMethod.Text = 1
            End Select

            ' Binding the table shows its DefaultView, so the filter and sort above apply. The
            ' columns are then best-fitted.
            gcBondPurchase.DataSource = DTgrid
            DirectCast(gcBondPurchase.MainView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw
            End If
        End Try
    End Sub

End Class
