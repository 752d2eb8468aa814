' Event handlers for a bond transaction control: they validate allocated units in the grid, check
' the deal, value, accounting and coupon dates, turn an entered yield into a price, load uploaded
' transactions into the form and open a breach-details dialog. bFrontBack decides whether
' back-dating and the coupon-date range checks apply. sTrnMode is set when uploaded transactions
' are loaded and is passed on to the breach dialog. DTgrid holds the selected uploaded rows and
' becomes the purchase grid's data source. Every handler with a Try block passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when that call returns True.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Grid-Bond Purchase Coding"

    ''' <summary>
    ''' Checks only edits to the AllocateUnit column against the focused row's TTLUnit. With TTLUnit
    ''' 1000, entering 1200 or -5 is rejected with its own message, while any value from 0 to 1000
    ''' is accepted.
    ''' </summary>
    Private Sub gcBondSellView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gcBondSellView.ValidatingEditor
        Dim cgv As ColumnView = CType(sender, ColumnView)
        Dim intTtlUnit As GridColumn = cgv.Columns("TTLUnit")
        Dim intAllocateUnit As GridColumn = cgv.Columns("AllocateUnit")
        Dim dblTotal As Double
        Dim dblSell As Object
        Try
            If cgv.FocusedColumn Is intAllocateUnit Then
                ' CDbl of a DBNull total throws, so the exception goes to the policy handler
                ' instead of marking the edit valid or invalid.
                dblTotal = CDbl(cgv.GetFocusedRowCellValue(intTtlUnit))
                dblSell = e.Value
                ' dblSell is an Object, so these comparisons use late-bound VB conversion of the
                ' raw editor value.
                If dblSell > dblTotal Then
                    e.ErrorText = MYLanguage.Str_SellUnitErr
                    e.Valid = False
                ElseIf dblSell < 0 Then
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

#End Region

#Region "CalcYield"

    Private Sub calcYieldcalc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcYieldcalc.LostFocus
        Try
            ' A price is computed only after the validation provider passes and the yield is
            ' positive and not blank. The empty Then branch means zero, negative or blank yields
            ' leave the price untouched.
            If Me.dvpBond.Validate() = True Then
                If calcYieldcalc.Value <= 0 Or calcYieldcalc.Text = "" Then
                Else
                    ' Rounds the yield to 8 places, so 3.123456789 becomes 3.12345679. Setting
                    ' calcMarginYield also fires CalcMarginYield_ValueChanged, which refreshes the
                    ' proceeds.
                    calcMarginYield.Value = System.Math.Round(calcYieldcalc.Value, 8, MidpointRounding.AwayFromZero)
                    If cmbLongTerm.SelectedIndex = 0 Then 'Short Tenor
                        calcPriceCalc.Value = GetBndPriceDisc(dtpValueDate.DateTime, dtpMaturityDt.DateTime, calcMarginYield.Value, txtExcelBasis.Text)
                    Else
                        ' Text is compared to 0 by VB conversion. A long-tenor bond with frequency
                        ' 0 gets no new price, so the old calcPriceCalc value is copied into
                        ' CalcMargin below.
                        If txtFrequency.Text <> 0 Then 'Discount Bonds Frequ = 0, else is long term
                            calcPriceCalc.Value = GetBndPrice(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtFrequency.Text, txtExcelBasis.Text, CalcCoupon.Value, calcMarginYield.Value)
                        End If
                    End If
                    CalcMargin.Value = System.Math.Round(calcPriceCalc.Value, 8, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Button Event"

    Private Sub btnBreachLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBreachLimit.Click
        Dim strErrStr As String
        Dim iLoop As Integer
        Dim iPos As Integer
        Try
            strErrStr = ""
            ' Any allocation error stops here except the "allocated units do not match" one, which
            ' is tolerated so the breach check can still run.
            If AllocateUnitValidation(strErrStr) = False Then
                If strErrStr <> MYLanguage.Str_AllocatedUnitnotMatch Then
                    MsgBox(strErrStr, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                    Exit Sub
                End If
            End If

            Dim breachDetails As New FormBreachDetails
            Cursor = Cursors.WaitCursor

            Dim dtTrans As New DataTable
            ' The New DataTable is replaced at once: dtTrans is the grid's own table, so the
            ' delete below also changes what the grid shows.
            dtTrans = CType(gcBondPurchase.DataSource, DataTable)

            ' iPos is passed to GetDateDiff and then forwarded unchanged to the breach dialog as
            ' its last argument.
            GetDateDiff(iPos)

            iLoop = dtTrans.Rows.Count - 1

            If iLoop >= 0 Then
                ' A last row with an empty fund code is treated as the blank entry row and deleted
                ' so it is not sent to the breach check.
                If dtTrans(iLoop).Item("qFundCode") = "" Then
                    dtTrans(iLoop).Delete()
                End If
            End If

            breachDetails.SetDataTable(dtTrans, "BND", cmbBndStock.Text.ToString, sTrnMode, "A", iPos)
            breachDetails.ShowDialog()
            breachDetails.Dispose()

            Cursor = Cursors.Default

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When bFrontBack is set, a deal date earlier than the system date cancels validation, which
    ''' keeps focus in the picker until it is corrected.
    ''' </summary>
    Private Sub dtpDealDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpDealDate.Validating
        'Back Dated Check
        If bFrontBack = True Then   'Back Dated is Disallowed.
            If dtpDealDate.DateTime < dtSysDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_BackDatedDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_BackDatedDisallowed)
            End If
        End If

    End Sub

    Private Sub dtpValueDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpValueDate.Validating
        'Back Dated Check
        If bFrontBack = True Then   'Back Dated is Disallowed.
            If dtpValueDate.DateTime < dtSysDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_BackDatedDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_BackDatedDisallowed)
            End If
        End If
        ' Runs regardless of bFrontBack. A deal date of the 10th with a value date of the 9th is
        ' rejected, and both messages can appear for one edit.
        If dtpValueDate.DateTime < dtpDealDate.DateTime Then
            e.Cancel = True
            MsgBox(MYLanguage.Str_InvalidValueDate, MsgBoxStyle.Critical, MYLanguage.Str_InvalidDate)
        End If
    End Sub

    Private Sub btnUploadedTrn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadedTrn.Click
        Dim dblFaceValue As Double = 0
        Dim dblAmount As Double = 0
        Try
            Dim frmUploadedTrans As New FormRBBndUploadedTrans
            ' DTgrid is reset before the dialog. If nothing usable comes back, the early exits
            ' only restore the cursor and leave the form as it was.
            DTgrid = New DataTable()
            Cursor = Cursors.WaitCursor
            frmUploadedTrans.Initialized2("A", sGlobalFundCode)
            frmUploadedTrans.ShowDialog()

            DTgrid = frmUploadedTrans.ReturnSelectedTran()
            frmUploadedTrans.Dispose()
            If DTgrid Is Nothing Then GoTo ExitLine
            If DTgrid.Rows.Count = 0 Then GoTo ExitLine
            ' Rows without an AccruedInt column are ignored, because the loop below reads and
            ' rewrites that column.
            If Not DTgrid.Columns.Contains("AccruedInt") Then GoTo ExitLine

            ' Only the first row's code sets the mode. A buy makes the investment-type column
            ' editable and highlighted, a sell locks it, and other codes leave sTrnMode as it was.
            Select Case DTgrid(0).Item("qTrnCode")
                Case "BP", "TP"
                    sTrnMode = "B"
                    gcEditInvType.OptionsColumn.AllowEdit = True
                    gcEditInvType.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                Case "BS", "TS"
                    sTrnMode = "S"
                    gcEditInvType.OptionsColumn.AllowEdit = False
                    gcEditInvType.AppearanceCell.BackColor = Color.White
            End Select

            For i As Integer = 0 To DTgrid.Rows.Count - 1
                ' Amounts are stored as absolute values before summing. Face values of -500000 and
                ' 300000 give a total of 800000.
                DTgrid(i).Item("FaceValue") = System.Math.Abs(DTgrid(i).Item("FaceValue"))
                DTgrid(i).Item("AccruedInt") = System.Math.Abs(DTgrid(i).Item("AccruedInt"))
                DTgrid(i).Item("Proceed") = System.Math.Abs(DTgrid(i).Item("Proceed"))
                DTgrid(i).Item("AllocateUnit") = System.Math.Abs(DTgrid(i).Item("AllocateUnit"))
                dblFaceValue += DTgrid(i).Item("FaceValue")
                ' AccInt, not AccruedInt, is summed without Abs here; the sign is dropped only on
                ' the total at calcAccInt.
                dblAmount += DTgrid(i).Item("AccInt")
                DTgrid(i).Item("PricetoClient") = DTgrid(i).Item("Price")
                DTgrid(i).Item("YieldtoClient") = DTgrid(i).Item("Yield")
                DTgrid(i).Item("ExchangeRate") = DTgrid(i).Item("ExchgRateSF")
            Next

            btnBondSave.Text = "U&pdate"
            btnBondSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_UpdateTrans)

            ' The stock list is loaded for this code before the code is selected, then
            ' LoadStockDetails(False) fills the stock fields.
            LoadCmbCtrl(cmbBndStock, DTgrid(0).Item("qStockCode").ToString)
            cmbBndStock.EditValue = DTgrid(0).Item("qStockCode")
            cmbBndStock.Text = DTgrid(0).Item("qStockCode").ToString
            LoadStockDetails(False)

            chkCrossTrade.Checked = DTgrid(0).Item("CrossTrade")

            calcTtlFaceValue.Value = dblFaceValue
            TxtTotalFaceValue.Text = FormatNumber(dblFaceValue, 2, TriState.False, TriState.True)

            dtpValueDate.DateTime = CDate(DTgrid(0).Item("ValueDate"))
            dtpDealDate.DateTime = CDate(DTgrid(0).Item("TradeDate"))
            dtpAccDate.DateTime = dtpDealDate.DateTime

            cmbCounterParty.Text = DTgrid(0).Item("qCPCode").ToString
            dtpLCD.DateTime = CDate(DTgrid(0).Item("LCD"))
            dtpNCD.DateTime = CDate(DTgrid(0).Item("NCD"))

            ' The buy price and yield come from the WS columns or from the plain columns,
            ' depending on bWSFlag.
            If bWSFlag = True Then
                CalcPrice.Value = CDec(DTgrid(0).Item("WSPrice"))
                CalcBuyYield.Value = CDec(DTgrid(0).Item("WSYield"))
            Else
                CalcPrice.Value = CDec(DTgrid(0).Item("Price"))
                CalcBuyYield.Value = CDec(DTgrid(0).Item("Yield"))
            End If

            ' The margin fields always take the WS values. These assignments and the face value
            ' and accrued interest ones also fire the proceeds recalculation.
            CalcMargin.Value = CDec(DTgrid(0).Item("WSPrice"))
            calcMarginYield.Value = CDec(DTgrid(0).Item("WSYield"))

            calcAccInt.Value = System.Math.Abs(dblAmount)
            MmEditRemark.Text = DTgrid(0).Item("Remarks")
            TxtDealerName.Text = DTgrid(0).Item("CPDealerName")

            ' Binding the rows fires DataSourceChanged, which enables Print.
            gcBondPurchase.DataSource = DTgrid
            CType(gcBondPurchase.MainView, GridView).BestFitColumns()



ExitLine:
            Cursor = Cursors.Default

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

#Region "GridView Event"

    Private Sub gcBondEditView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondEditView.CellValueChanged
        Try
            ' ViewCellValue gets the change first; BestFitColumns is then called late-bound on the
            ' sender so column widths follow the new content.
            ViewCellValue(gcBondEditView, e)
            sender.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Tab Page Event"
    Private Sub UcRBBondTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The control is set up on load by passing m_bFlag to Initialize.
            Initialize(m_bFlag)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Validation"

    Private Sub dtpLCD_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpLCD.Validating
        Try
            If bFrontBack = True Then
                ' When bFrontBack is set, the LCD must lie inclusively between dtLCDMin and
                ' dtLCDMax. Out-of-range dates are cancelled with no message, and with the flag
                ' off nothing is checked.
                If dtpLCD.DateTime > dtLCDMax Or dtpLCD.DateTime < dtLCDMin Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub dtpNCD_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpNCD.Validating
        Try
            If bFrontBack = True Then
                ' Same inclusive range rule as the LCD, using the NCD bounds.
                If dtpNCD.DateTime > dtNCDMax Or dtpNCD.DateTime < dtNCDMin Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

#Region "Update Button Enable"

    Private Sub gcBondPurchase_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcBondPurchase.DataSourceChanged
        Try
            btnPrint.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


    Private Sub dtpAccDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpAccDate.Validating
        Try
            ' The accounting date may equal the deal date but not come before it.
            If dtpAccDate.DateTime < dtpDealDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_InvalidAccDateContent, MsgBoxStyle.Critical, MYLanguage.Str_InvalidAccDate)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcBuyYield_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CalcBuyYield.ValueChanged, calcAccInt.ValueChanged
        Try
            ' Recalculation is skipped until a stock is chosen. A calcAccInt change also runs the
            ' proceeds handler, because both handlers list it.
            If cmbBndStock.EditValue = "" Then Exit Sub
            ForceCalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcMarginYield_ValueChanged(sender As System.Object, e As System.EventArgs) Handles calcTtlFaceValue.ValueChanged, calcAccInt.ValueChanged, CalcMargin.ValueChanged, calcMarginYield.ValueChanged
        Try
            ' Proceeds are WS capital value plus accrued interest, so 100000 and 1250.50 give
            ' 101250.50. txtWSCapitalValue is not in the Handles list, so proceeds refresh only
            ' when one of the four listed controls changes.
            TextProceed.EditValue = CDec(txtWSCapitalValue.EditValue) + calcAccInt.Value
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
