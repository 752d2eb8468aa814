' Runs the limit, veto and price checks for bond deal rows, parses shorthand face values, works
' out a dealer's remaining limits and prints an approval preview of the deal grid. ChgRowColor
' passes a row's Veto, Proceed, MaxLimitAdj and Threshold to VetoandLimitChecking, which sets the
' shared flags bVeto, bLimitCheck and bThreshold. ChgRowColor then reads those flags, so the check
' has to run before they are read. Face value text passes through KeyPress filtering, Validating,
' EditValueChanged and LostFocus, and the last two call ConvertTXTtoDecimal to expand K, M and B
' suffixes. Printing hides the limit columns, lets the LinkPrintApproval area handlers draw the
' page parts, shows the preview and then makes the columns visible again.
Imports System.ComponentModel

Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns through r_iDay the number of days from the deal date to the value date, which is
    ''' negative when the value date comes first.
    ''' </summary>
    Private Sub GetDateDiff(ByRef r_iDay As Integer)
        r_iDay = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)
    End Sub
    ''' <summary>
    ''' Shows or hides the adjustment, veto and limit columns in all three column sets.
    ''' btnPrint_Click hides them before printing and shows them again afterwards.
    ''' </summary>
    Private Sub SetGridColsVisible(ByVal v_bVisible As Boolean)
        Try
            gccAdjustment.Visible = v_bVisible
            gcSellAdj.Visible = v_bVisible
            gccEditAdj.Visible = v_bVisible

            gccVeto.Visible = v_bVisible
            gccSellVeto.Visible = v_bVisible
            gccEditVeto.Visible = v_bVisible

            gccLimit.Visible = v_bVisible
            gccSellLimit.Visible = v_bVisible
            gccEditLimit.Visible = v_bVisible
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown. Throw without an
            ' argument keeps the original stack trace. Every handler in this class follows the
            ' same pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Row style handler that marks a row red when the veto or limit check fails and yellow when
    ''' only the threshold warning applies. It decides the colour from the flags that
    ''' VetoandLimitChecking sets.
    ''' </summary>
    Private Sub ChgRowColor(sender As Object, e As RowStyleEventArgs)
        Try
            Dim v_sVeto As String
            Dim v_dProceed As Double, v_dLimit As Double, v_dThreshold As Double
            Dim v_iRow As Integer
            Dim v_oGrid As GridView
            Dim v_dr As DataRow
            v_oGrid = gcBondPurchase.MainView

            v_dr = v_oGrid.GetDataRow(e.RowHandle)
            ' Rows with no data row or no Veto value get the default style.
            If v_dr Is Nothing Then Exit Sub
            If v_dr("Veto") Is Nothing Then Exit Sub
            If IsDBNull(v_dr("Veto")) Then Exit Sub
            ' When the accounting date is before the system date, the row gets no colour at all.
            If (dtpAccDate.DateTime < dtSysDate.DateTime) Then Exit Sub

            v_iRow = e.RowHandle
            v_sVeto = v_oGrid.GetRowCellValue(v_iRow, "Veto").ToString
            ' GetRowCellValue returns an Object that is converted to Double here. A DBNull in
            ' these cells throws, and the exception policy below handles it.
            v_dProceed = v_oGrid.GetRowCellValue(v_iRow, "Proceed")
            v_dLimit = v_oGrid.GetRowCellValue(v_iRow, "MaxLimitAdj")
            v_dThreshold = v_oGrid.GetRowCellValue(v_iRow, "Threshold")
            Dim vFundCode As String = v_oGrid.GetRowCellValue(v_iRow, "qFundCode")

            ' An empty Veto string skips the check, so the flags left over from the previous row
            ' are never read for this row.
            If (v_sVeto = "") Then
                Exit Sub
            Else
                VetoandLimitChecking(v_sVeto, v_dProceed, v_dLimit, v_dThreshold)
            End If

            If (bLimitCheck = False) Or (bVeto = False) Then
                e.Appearance.BackColor = Color.OrangeRed
                e.Appearance.ForeColor = Color.White
            End If
            ' This test runs after the red test, so yellow wins when both apply. Example: Veto
            ' starting with "F" in mode "B", proceed 150, limit 200 and threshold 100 makes bVeto
            ' False (red), then bThreshold False turns the row yellow.
            If (bThreshold = False) Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets the three class-level flags and returns nothing, so callers read bVeto, bLimitCheck and
    ''' bThreshold afterwards. The caller must not pass an empty v_sVeto, because ElementAt(0)
    ''' throws on it.
    ''' </summary>
    Private Sub VetoandLimitChecking(ByVal v_sVeto As String, ByVal v_dProceed As Double, ByVal v_dMaxLimit As Double,
                                     ByVal v_dThreshold As Double)
        Try
            ' A veto starting with "F" blocks every mode except "S".
            If (v_sVeto.ElementAt(0) = "F" And sTrnMode <> "S") Then
                bVeto = False
            Else
                bVeto = True
            End If
            ' Examples with threshold 100 and max 200: proceed 150 gives bLimitCheck True and
            ' bThreshold False; proceed 200 gives both True because both comparisons are strict;
            ' proceed 250 gives bLimitCheck False and bThreshold True.
            If (v_dProceed > v_dMaxLimit) Then
                bLimitCheck = False
            Else
                bLimitCheck = True
            End If
            If ((v_dProceed > v_dThreshold) And (v_dProceed < v_dMaxLimit)) Then
                bThreshold = False
            Else
                bThreshold = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the focused row's fund code occurs more than once in DTgrid, and True
    ''' otherwise. The focused row is counted like any other row that has the same code.
    ''' </summary>
    Private Function CheckDuplicateFund() As Boolean
        Dim v_drRow As DataRow
        Dim v_oView As GridView
        Dim v_iCount As Integer = 0

        v_oView = gcBondPurchase.MainView
        v_drRow = v_oView.GetFocusedDataRow

        ' When DTgrid.Container is Nothing, the method returns True without counting.
        If (DTgrid.Container Is Nothing) = True Then Return True
        ' An empty fund code leaves the count at 0, so the result is True.
        If (v_drRow("qFundCode") <> "") Then
            For i As Integer = 0 To DTgrid.Rows.Count - 1
                If (DTgrid(i).Item("qFundCode") = v_drRow("qFundCode")) Then
                    v_iCount = v_iCount + 1
                End If
            Next
        End If
        If (v_iCount > 1) Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Expands a K, M or B suffix into thousands, millions or billions. Callers must not pass an
    ''' empty string, because Substring(0, -1) throws on it.
    ''' </summary>
    Private Function ConvertTXTtoDecimal(ByVal v_sText As String) As Double

        ' A one-character entry that is not a number gives 0, and so does text ending in "_".
        If v_sText.Substring(0, v_sText.Length - 1) = "" AndAlso Not IsNumeric(v_sText) Then
            Return 0
        ElseIf v_sText.Substring(v_sText.Length - 1) = "_" Then
            Return 0
        Else
            ' Examples: "2.5k" gives 2.5 * 1000 = 2500, "3M" gives 3000000 and "12" gives 12
            ' through CDbl. Other text that CDbl cannot read throws, and the caller's exception
            ' policy handles it.
            Select Case v_sText.Substring(v_sText.Length - 1)
                Case "K", "k"
                    Return CDbl(v_sText.Substring(0, v_sText.Length - 1)) * 1000

                Case "M", "m"
                    Return CDbl(v_sText.Substring(0, v_sText.Length - 1)) * 1000000
                Case "B", "b"
                    Return CDbl(v_sText.Substring(0, v_sText.Length - 1)) * 1000000000
                Case Else
                    Return CDbl(v_sText)
            End Select
        End If

    End Function
    ''' <summary>
    ''' Checks the entered price against the stock's price limit for the current mode. A service
    ''' result of -1 makes the check pass.
    ''' </summary>
    Private Function PriceLimitCheck() As Boolean

        Dim dPrice As Double
        dPrice = LimitEngineService.GetPriceLimitByStock_TranType(cmbBndStock.EditValue, sTrnMode)
        If dPrice = -1 Then
            Return True
        Else
            ' A buy fails when the price is above the limit and a sell fails when it is below. For
            ' example, with a limit of 101.5, buying at 102 or selling at 101 returns False. Any
            ' other mode passes.
            Select Case sTrnMode
                Case "B"
                    If Convert.ToDouble(CalcPrice.Value) > dPrice Then
                        Return False
                    Else
                        Return True
                    End If
                Case "S"
                    If Convert.ToDouble(CalcPrice.Value) < dPrice Then
                        Return False
                    Else
                        Return True
                    End If
                Case Else
                    Return True
            End Select
        End If

    End Function
    ''' <summary>
    ''' Writes each row's own fund code back into its qFundCode cell and focuses that row, so any
    ''' cell-change handling on the view runs again for every row.
    ''' </summary>
    Private Sub RefreshGridLimit()
        Try
            Dim iCount As Integer, v_sFundCode As String
            Dim v_dtGrid As DataTable
            Dim v_oGrid As GridView

            If gcBondPurchase.DataSource Is Nothing Then Exit Sub
            v_dtGrid = gcBondPurchase.DataSource
            v_oGrid = gcBondPurchase.FocusedView

            For iCount = 0 To v_oGrid.RowCount - 1
                v_sFundCode = v_oGrid.GetRowCellValue(iCount, "qFundCode")
                ' The loop stops at the first row with an empty fund code.
                If v_sFundCode = "" Then Exit For
                ' The flag is cleared before each write so that whatever reads it during the write
                ' sees False.
                bRefreshIvType = False
                v_oGrid.SetRowCellValue(iCount, "qFundCode", v_sFundCode)
                v_oGrid.FocusedRowHandle = iCount
            Next iCount
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns through r_dUnit and r_dValue the unit and value limit the current user still has for
    ''' BND deals. Both start at 999999999999, and that value is returned when the user has no
    ''' active limit rows or an exception is handled.
    ''' </summary>
    Private Sub RefreshDealerLimit_SingleRow(ByVal v_sFundCode As String, ByVal v_sBroker As String, ByVal v_sStockCode As String, ByVal v_sOrderAllo As String,
                                             ByVal v_dERate As Double, ByRef r_dUnit As Double, ByRef r_dValue As Double)
        Try

            Dim v_sTempBroker As String
            r_dUnit = 999999999999
            r_dValue = 999999999999

            ' The caller's broker is kept here because v_sBroker is overwritten in the loop and
            ' has to be restored for each limit row.
            v_sTempBroker = v_sBroker

            Dim v_dtUserLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable

            v_dtUserLimit = SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(CurrentUser.U_ID, "BND")


            If v_dtUserLimit.Rows.Count > 0 Then
                For iCount As Integer = 0 To v_dtUserLimit.Rows.Count - 1

                    If v_dtUserLimit(iCount).ActiveFlag = True Then
                        ' Check level 0 queries the dealer total for the given broker. Any other
                        ' level passes "N/A" in place of the broker.
                        If v_dtUserLimit(iCount).CheckLevel = 0 Then
                            v_sBroker = v_sTempBroker
                        Else
                            v_sBroker = "N/A"
                        End If

                        If v_dtUserLimit(iCount).Type.ToUpper = "UNIT" Then
                            Dim dTotalDelear As Double = 0.0
                            Dim dTotalLimit As Double = 0.0
                            dTotalDelear = LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "UNIT", CurrentUser.U_ID, v_sOrderAllo)
                            ' Remaining = TransactionLimit + AdditionalLimit - dealer total, with
                            ' a floor of zero. When several active rows have the same type, the
                            ' last one wins.
                            dTotalLimit = v_dtUserLimit(iCount).TransactionLimit + v_dtUserLimit(iCount).AdditionalLimit - dTotalDelear
                            r_dUnit = IIf(dTotalLimit < 0, 0, dTotalLimit)
                        ElseIf v_dtUserLimit(iCount).Type.ToUpper = "VALUE" Then
                            Dim dTotalDelear As Double = 0.0
                            Dim dTotalLimit As Double = 0.0
                            dTotalDelear = LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "VALUE", CurrentUser.U_ID, v_sOrderAllo)
                            dTotalLimit = v_dtUserLimit(iCount).TransactionLimit + v_dtUserLimit(iCount).AdditionalLimit - dTotalDelear
                            ' The remaining value is divided by v_dERate and rounded half away
                            ' from zero. Example: 1,000,000 + 200,000 - 500,000 = 700,000, and at
                            ' rate 3.5 that gives 200,000.
                            r_dValue = IIf(Math.Round(dTotalLimit / v_dERate, 0, MidpointRounding.AwayFromZero) < 0, 0, Math.Round(dTotalLimit / v_dERate, 0, MidpointRounding.AwayFromZero))
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets black text on a white background for the detail area bricks of the printout.
    ''' </summary>
    Private Sub LinkPrintApproval_CreateDetailArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles LinkPrintApproval.CreateDetailArea
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Draws a 30-unit-high centred footer across the page width. The NumberOfTotal page info fills
    ''' {0} with the current page and {1} with the total page count.
    ''' </summary>
    Private Sub LinkPrintApproval_CreateMarginalFooterArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles LinkPrintApproval.CreateMarginalFooterArea
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30)

        e.Graph.BackColor = Color.White
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        Dim data As String = "This is computer generated does not required signature" & vbNewLine & "Page {0} of {1}"
        e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, data, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub
    Private Sub LinkPrintApproval_CreateReportHeaderArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles LinkPrintApproval.CreateReportHeaderArea
        Try
            Dim v_sTitle As String
            Dim v_sHeader As String
            Dim r As RectangleF
            Dim v_sTradeDetail As String
            ' Mode "B" gives the purchase title, and every other mode gives the sell title.
            v_sTitle = IIf(sTrnMode = "B", MYLanguage.Str_Purchase, MYLanguage.Str_Sell)

            ' create a running text brick   
            v_sHeader = MYLanguage.Str_Bond & " " & v_sTitle & " " & MYLanguage.Str_Transactions & vbCrLf
            e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
            ' The title occupies the first 40 units of height. The trade details are drawn below
            ' it in a 168-unit-high box starting at 50.
            r = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 40)
            e.Graph.DrawString(v_sHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)


            v_sTradeDetail = MYLanguage.Str_StockColon & cmbBndStock.Text & " " & "(" & cmbBndStock.GetColumnValue("StockName") & ")" & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_TradeDate & " " & dtpDealDate.DateTime & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_MaturityDate & " " & dtpMaturityDt.DateTime & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_Coupon & " " & CalcCoupon.Value & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_Price & " " & CalcPrice.Value & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_Yield & " " & CalcBuyYield.Text & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_LCD & " " & dtpLCD.DateTime & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_NCD & " " & dtpNCD.DateTime & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_CounterParty & " " & cmbCounterParty.Text & ", " & MYLanguage.Lbl_Dealer & " " & TxtDealerName.Text & vbCrLf
            v_sTradeDetail = v_sTradeDetail & MYLanguage.Lbl_Remarks & " " & MmEditRemark.Text

            e.Graph.Font = New Font("Tahoma", 10, FontStyle.Regular)
            r = New RectangleF(0, 50, e.Graph.ClientPageSize.Width, 168)
            e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Near)
            e.Graph.DrawString(v_sTradeDetail, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Prints the deal grid as a landscape approval preview with the limit columns hidden.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim i As Integer
            Dim v_dtGrid As DataTable

            v_dtGrid = gcBondPurchase.DataSource

            ' For an empty table i is -1, and the AndAlso guard skips the row access.
            i = v_dtGrid.Rows.Count - 1

            'for meomory protection - remove last blank row
            If i >= 0 AndAlso v_dtGrid(i).Item("qFundCode") = "" Then
                ' Delete marks the trailing blank entry row as deleted, so it does not print. The
                ' row is not added back here.
                v_dtGrid(i).Delete()
            End If

            SetGridColsVisible(False)

            PrintingSystem1.PageSettings.TopMargin = 150
            PrintingSystem1.PageSettings.LeftMargin = 50
            PrintingSystem1.PageSettings.RightMargin = 50
            LinkPrintApproval.Landscape = True
            ' CreateDocument raises the LinkPrintApproval area events handled above. Only after
            ' that does ShowPreview display the result.
            LinkPrintApproval.CreateDocument()
            LinkPrintApproval.ShowPreview()

            SetGridColsVisible(True)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' When the typed fund code is not in the list, the non-empty text is passed to
    ''' LoadcmbFundCode.
    ''' </summary>
    Private Sub gccCmbFundCode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles gccCmbFundCode.ProcessNewValue
        If (Not sender.Text = "") Then LoadcmbFundCode(sender.Text)
    End Sub
    ''' <summary>
    ''' Keeps calcTtlFaceValue in step with the text while typing. For example, "1.5m" sets 1500000.
    ''' Text starting with a comma is ignored.
    ''' </summary>
    Private Sub TxtTotalFaceValue_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTotalFaceValue.EditValueChanged
        Try
            If TxtTotalFaceValue.Text.StartsWith(",") = True Then Exit Sub
            If Not TxtTotalFaceValue.Text = "" Then
                calcTtlFaceValue.Value = ConvertTXTtoDecimal(TxtTotalFaceValue.Text)
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Lets through digits, the K, M and B suffixes in either case, the period, backspace and
    ''' Enter. Every other key, including the comma and minus, is swallowed.
    ''' </summary>
    Private Sub TxtTotalFaceValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTotalFaceValue.KeyPress
        Try
            Select Case e.KeyChar
                Case "k", "K", "m", "M", "b", "B", Convert.ToChar(Keys.Back), Convert.ToChar(Keys.Enter), "."
                    e.Handled = False
                Case Else
                    If IsNumeric(e.KeyChar) Then Exit Sub
                    e.Handled = True
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the entry as a number with two decimals. FormatNumber is given no leading zero and
    ''' brackets for negatives, and digit grouping follows the regional default, so "2.5k" becomes
    ''' 2500 with two decimals. Text starting with a comma shows an error and keeps the text as it
    ''' is.
    ''' </summary>
    Private Sub TxtTotalFaceValue_LostFocus(sender As Object, e As EventArgs) Handles TxtTotalFaceValue.LostFocus
        Try

            If TxtTotalFaceValue.Text.StartsWith(",") = True Then
                MsgBox(MYLanguage.Str_InvalidUFV, MsgBoxStyle.Critical, MYLanguage.Str_Invalid)
                Exit Sub
            End If

            If TxtTotalFaceValue.Text = "" Then
                Exit Sub
            End If

            Dim v_sFVluae As String
            Dim v_dMYNum As Double

            v_sFVluae = TxtTotalFaceValue.Text
            v_dMYNum = ConvertTXTtoDecimal(v_sFVluae)
            ' Rewriting the text raises EditValueChanged again. The formatted number then converts
            ' straight through CDbl.
            TxtTotalFaceValue.Text = FormatNumber(v_dMYNum, 2, TriState.False, TriState.True)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Setting Cancel to True keeps focus in the editor until the text is fixed. Empty text always
    ''' passes.
    ''' </summary>
    Private Sub TxtTotalFaceValue_Validating(sender As Object, e As CancelEventArgs) Handles TxtTotalFaceValue.Validating
        Try
            If TxtTotalFaceValue.Text = "" Then
                Exit Sub
            End If
            ' This passes a number of digits and commas with an optional decimal part and an
            ' optional suffix, so the suffix test below only applies to other text.
            If System.Text.RegularExpressions.Regex.IsMatch(TxtTotalFaceValue.Text, "^(?=.*[0-9])[0-9,]*\.?[0-9]*[kKmMbB]?$") Then
                e.Cancel = False
            ElseIf TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "k" Or
                TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "K" Or
                TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "M" Or
                TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "m" Or
                TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "b" Or
                TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1) = "B" Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Toggling cross trade makes every grid row re-evaluate its limits.
    ''' </summary>
    Private Sub chkCrossTrade_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrossTrade.CheckedChanged
        Try
            RefreshGridLimit()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Recalculation is skipped for empty or zero frequency. Text that CDbl cannot read throws into
    ''' the exception policy.
    ''' </summary>
    Private Sub txtFrequency_EditValueChanged(sender As Object, e As EventArgs) Handles txtFrequency.EditValueChanged
        'Validating frequency
        Try
            'validate input
            If txtFrequency.Text = "" OrElse CDbl(txtFrequency.Text) = 0 Then
                Exit Sub
            End If

            'recalculate price and yield
            RecalcPriceYield()
            ' The margin price and yield are recalculated after the main price and yield.
            RecalcMarginPriceYield()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
End Class
