' Keeps the order lines in GridView1 consistent while the user types, and controls how the grid
' looks and when it can be edited. The CellValueChanged handler does most of the work. After a
' fund code, retail rate, sell amount or buy amount is committed, it either fills in client
' attributes from the utility service or derives the missing value among buy amount, sell amount
' and rate. It then recomputes the wholesale profit against CalcWSRate. The formulas depend on the
' shared bWSFlag, the currency pair combo and the currency chosen in cmbCurr1, which the drawing,
' click and validation handlers also rely on.
Imports Fendaren.SharedLanguage
Imports Fendaren.SharedLanguage.clsMultiLanguage
Imports DevExpress.XtraEditors.Repository

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Local Global Variables"
#End Region

#Region " Private Events "

    ''' <summary>
    ''' Reacts to one committed cell edit. Each block below tests a different field name, so at most
    ''' one block does work per call. Values are read from the focused DataRow, so the edited row is
    ''' expected to be the focused one.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        Try

            Dim occ_Sender As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim FocusRowDetailView As DataRow = occ_Sender.GetFocusedDataRow()
            Dim myCurr As String
            ' CellValueChanged fires after the edit is committed, so these locals already hold the
            ' new value of the edited column. A blank cell in any of these four columns is read as
            ' zero.
            Dim SellAmt As Double = If(IsDBNull(FocusRowDetailView.Item("SellAmt")), 0, CDbl(FocusRowDetailView.Item("SellAmt")))
            Dim BuyAmt As Double = If(IsDBNull(FocusRowDetailView.Item("BuyAmt")), 0, CDbl(FocusRowDetailView.Item("BuyAmt")))
            Dim ExchgRate As Decimal = If(IsDBNull(FocusRowDetailView.Item("OrderExchgRateRetail")), 0D, CDec(FocusRowDetailView.Item("OrderExchgRateRetail")))
            Dim WSProfit As Double = If(IsDBNull(FocusRowDetailView.Item("WSProfit")), 0, CDbl(FocusRowDetailView.Item("WSProfit")))


            ' Changing the fund code looks up two attributes for that fund in aaAAARptAttributeSdf
            ' through the utility service. A lookup result of "0" is stored as an empty string
            ' instead of being shown.
            If e.Column.FieldName = "qFundCode" Then
                Dim clientRegion As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", CStr(occ_Sender.GetRowCellValue(e.RowHandle, "qFundCode")), "and qRptAttGrp = 'FUND' and Attribute = 'ClientRegion'")
                Dim clientType As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", CStr(occ_Sender.GetRowCellValue(e.RowHandle, "qFundCode")), "and qRptAttGrp = 'FUND' and Attribute = 'ClientType'")
                If clientType <> "0" Then
                    ' SetRowCellValue raises CellValueChanged again for ClientType or
                    ' ClientRegion, but neither field matches any block in this handler.
                    occ_Sender.SetRowCellValue(e.RowHandle, "ClientType", clientType)
                Else
                    occ_Sender.SetRowCellValue(e.RowHandle, "ClientType", "")
                End If
                If clientRegion <> "0" Then
                    occ_Sender.SetRowCellValue(e.RowHandle, "ClientRegion", clientRegion)
                Else
                    occ_Sender.SetRowCellValue(e.RowHandle, "ClientRegion", "")
                End If
            End If
            ' A new retail rate is only carried into the amounts in wholesale mode (bWSFlag True).
            ' Otherwise the edit is kept and nothing is derived from it.
            If e.Column.FieldName = "OrderExchgRateRetail" Then
                ' Both the currency pair and the selected currency are needed to choose between
                ' multiplying and dividing. Without them, focus jumps to the pair combo and the
                ' handler returns, leaving the edited value in place.
                If Not cmbCurrPair.Text = "" And Not cmbCurr1.Text = "" Then
                    ' myCurr is the segment of the pair that GetParam returns for separator "/"
                    ' and index 1. When cmbCurr1 equals it, sell amount = buy amount × rate;
                    ' otherwise sell amount = buy amount ÷ rate, and the reverse operations derive
                    ' the buy amount.
                    myCurr = FendarenCommonLib.ClassCommonLib.GetParam(CStr(cmbCurrPair.EditValue), "/", 1).ToString
                    If bWSFlag = True Then
                        ' The buy amount takes priority. With a nonzero new rate and buy amount,
                        ' the sell amount is recomputed; the buy amount is derived from an
                        ' existing sell amount only when the buy amount is zero.
                        If e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                ' Worked case with cmbCurr1 matching: BuyAmt 1000 at rate 1.25
                                ' gives SellAmt CurrencyRound(1250) in the settlement currency,
                                ' which is 1250.
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(ExchgRate)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                                ' Profit is the sell amount minus what the same buy amount would
                                ' settle at CalcWSRate, rounded the same way. With CalcWSRate 1.2:
                                ' 1250 − 1200 = 50. CustomDrawCell paints a negative result red.
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                ' With a non-matching currency the rate divides instead: BuyAmt
                                ' 1000 at rate 1.25 gives SellAmt 800.
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(ExchgRate)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        ElseIf occ_Sender.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                ' A derived buy amount is rounded to two decimals, midpoint away
                                ' from zero, with Math.Round rather than the settlement-currency
                                ' rounding used for sell amounts. For example, SellAmt 1250 at
                                ' rate 1.25 gives 1000.00.
                                BuyAmt = Math.Round(CDbl(SellAmt / CDbl(ExchgRate)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                BuyAmt = Math.Round(CDbl(SellAmt * CDbl(ExchgRate)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        Else
                            ' Neither amount is set, so no profit can be computed and it is reset
                            ' to zero.
                            occ_Sender.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                        End If
                    End If
                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If
            ' Editing the sell amount. In wholesale mode the branch depends on which of buy amount
            ' and rate are already filled. Outside that mode, the buy amount may be filled from
            ' CalcWSRate and the profit is always zero.
            If e.Column.FieldName = "SellAmt" Then
                If Not cmbCurrPair.Text = "" And Not cmbCurr1.Text = "" Then
                    myCurr = FendarenCommonLib.ClassCommonLib.GetParam(CStr(cmbCurrPair.EditValue), "/", 1).ToString
                    If bWSFlag = True Then
                        ' Both amounts are known but there is no rate yet, so the rate is derived
                        ' from them and the three values agree without the user typing a rate.
                        If e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "OrderExchgRateRetail") = 0 Then
                            If cmbCurr1.Text = myCurr Then
                                ' The rate is kept to 12 decimals: SellAmt 1250 over BuyAmt 1000
                                ' gives 1.25; in the other direction, 1000 over 1250 gives 0.8.
                                ExchgRate = CDec(Math.Round(CDbl(SellAmt / BuyAmt), 12, MidpointRounding.AwayFromZero))
                                FocusRowDetailView.Item("OrderExchgRateRetail") = ExchgRate
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                ExchgRate = CDec(Math.Round(CDbl(BuyAmt / SellAmt), 12, MidpointRounding.AwayFromZero))
                                FocusRowDetailView.Item("OrderExchgRateRetail") = ExchgRate
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        ElseIf e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "OrderExchgRateRetail") <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        ElseIf e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "BuyAmt") = 0 And occ_Sender.GetRowCellValue(e.RowHandle, "OrderExchgRateRetail") <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                BuyAmt = Math.Round(CDbl(SellAmt / CDbl(ExchgRate)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                BuyAmt = Math.Round(CDbl(SellAmt * CDbl(ExchgRate)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        Else
                            ' Any other case, including a sell amount edited to zero, clears the
                            ' profit.
                            occ_Sender.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                        End If
                    Else
                        ' Outside wholesale mode, CalcWSRate stands in for the rate. The buy
                        ' amount is filled only while it is still zero, so a sell edit never
                        ' overwrites an existing buy amount.
                        If e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "BuyAmt") = 0 And CalcWSRate.Text <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                BuyAmt = Math.Round(CDbl(SellAmt / CDbl(CalcWSRate.Text)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                            Else
                                BuyAmt = Math.Round(CDbl(SellAmt * CDbl(CalcWSRate.Text)), 2, MidpointRounding.AwayFromZero)
                                FocusRowDetailView.Item("BuyAmt") = BuyAmt
                            End If
                        End If
                        ' In this mode the profit is zeroed whatever the branch above did.
                        occ_Sender.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                    End If
                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If
            ' Editing the buy amount mirrors the sell-amount block, except that a known rate
            ' always recomputes the sell amount, replacing any sell amount already entered.
            If e.Column.FieldName = "BuyAmt" Then
                If Not cmbCurrPair.Text = "" And Not cmbCurr1.Text = "" Then
                    myCurr = FendarenCommonLib.ClassCommonLib.GetParam(CStr(cmbCurrPair.EditValue), "/", 1).ToString
                    If bWSFlag = True Then
                        ' The rate is missing but the sell amount is known, so the rate is derived
                        ' from the two amounts exactly as in the sell-amount block.
                        If e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "OrderExchgRateRetail") = 0 Then
                            If cmbCurr1.Text = myCurr Then
                                ExchgRate = CDec(Math.Round(CDbl(SellAmt / BuyAmt), 12, MidpointRounding.AwayFromZero))
                                FocusRowDetailView.Item("OrderExchgRateRetail") = ExchgRate
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                ExchgRate = CDec(Math.Round(CDbl(BuyAmt / SellAmt), 12, MidpointRounding.AwayFromZero))
                                FocusRowDetailView.Item("OrderExchgRateRetail") = ExchgRate
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        ElseIf e.Value <> 0 And occ_Sender.GetRowCellValue(e.RowHandle, "OrderExchgRateRetail") <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(ExchgRate)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            Else
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(ExchgRate)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                                WSProfit = SellAmt - (FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue)))
                                FocusRowDetailView.Item("WSProfit") = WSProfit
                            End If
                        Else
                            ' Reached when the new buy amount is zero, or when both the rate and
                            ' the sell amount are missing; the profit is cleared.
                            occ_Sender.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                        End If
                    Else
                        ' Outside wholesale mode, the sell amount is recomputed from CalcWSRate
                        ' for every nonzero buy amount, with no check on an existing sell amount.
                        If e.Value <> 0 And CalcWSRate.Text <> 0 Then
                            If cmbCurr1.Text = myCurr Then
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt * CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                            Else
                                SellAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(CDbl(BuyAmt / CDbl(CalcWSRate.Text)), CStr(cmbSettCurr.EditValue))
                                FocusRowDetailView.Item("SellAmt") = SellAmt
                            End If
                        End If
                        occ_Sender.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                    End If
                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If

        Catch ex As Exception

            ' Errors are passed to the "PresentationPolicy" exception policy and rethrown only
            ' when that policy asks for it. Otherwise the committed edit stays as it is.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    ''' <summary>
    ''' Chooses the editor per cell: fund code cells use the cmbFundCode repository item and
    ''' representative cells use cmbRepresentative. Other columns keep their default editors.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFundCode
        End If

        If e.Column.FieldName = "qRepresentativeID" Then
            e.RepositoryItem = cmbRepresentative
        End If

    End Sub

    ''' <summary>
    ''' Runs for every cell each time it is painted, so these rules read only the current row values
    ''' and bWSFlag.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        ' These five columns are forced to a white background; the wholesale rules below can then
        ' override it for profit and buy amount cells.
        If e.Column.FieldName = "Remarks" _
           Or e.Column.FieldName = "ClientRegion" _
           Or e.Column.FieldName = "ClientType" _
           Or e.Column.FieldName = "qInstructionID" _
           Or e.Column.FieldName = "WSProfit" Then
            e.Appearance.BackColor = Color.White
        End If

        If bWSFlag = True Then
            If e.Column.FieldName = "WSProfit" Then
                ' A negative wholesale profit is drawn bold red on salmon. Zero and positive
                ' profits keep the white background set above.
                If e.CellValue < 0 Then
                    e.Appearance.Font = e.Cache.GetFont(GridView1.Appearance.Row.Font, FontStyle.Bold)
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.BackColor = Color.LightSalmon
                End If
            End If

            ' Nonzero buy amounts are tinted when CheckTotalAmt returns False, and that call
            ' repeats for each such cell drawn. AndAlso runs the DBNull check first, so the
            ' comparison with zero never sees a null cell.
            If e.Column.FieldName = "BuyAmt" AndAlso Not IsDBNull(GridView1.GetRowCellValue(e.RowHandle, "BuyAmt")) AndAlso GridView1.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                If CheckTotalAmt() = False Then
                    e.Appearance.BackColor = Color.LightSalmon
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the default footer painting with a vertical sky-blue to alice-blue gradient and a
    ''' raised border. Setting Handled to True stops the grid from drawing its own footer over it.
    ''' </summary>
    Private Sub GridView1_CustomDrawFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawFooter

        Dim brushh As Brush = e.Cache.GetGradientBrush(e.Bounds, Color.LightSkyBlue, Color.AliceBlue, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brushh, e.Bounds)
        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedOuter)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' A click on the grid re-runs the form's validation providers and locks or unlocks editing for
    ''' the whole view based on the result. Lines therefore cannot be entered until the validated
    ''' fields pass.
    ''' </summary>
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

        Try
            If bWSFlag = True Then
                ' And, unlike AndAlso, evaluates both sides, so both providers validate and show
                ' their errors even when the first one fails. Wholesale mode needs both to pass.
                If dvpFXOrder.Validate And dvpFXOrderWS.Validate Then
                    GridView1.OptionsBehavior.Editable = True
                Else
                    GridView1.OptionsBehavior.Editable = False
                End If
            Else
                ' Outside wholesale mode, only dvpFXOrder has to pass.
                If dvpFXOrder.Validate() Then
                    GridView1.OptionsBehavior.Editable = True
                Else
                    GridView1.OptionsBehavior.Editable = False
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Checks the focused column's editor value before it is committed, so CellValueChanged only
    ''' receives values that pass these rules. Setting e.Valid to False keeps the editor open and
    ''' shows e.ErrorText.
    ''' </summary>
    Private Sub gridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor

        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim colFundCode As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("qFundCode")
        Dim colBuyAmt As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("BuyAmt")
        Dim colSellAmt As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("SellAmt")
        Dim colOrdExchgRateRetail As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("OrderExchgRateRetail")

        Dim dTable As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Try

            If view.FocusedColumn Is colFundCode Then
                ' A blank fund code is refused. Otherwise the code must exist in aaAAAFundSdf, and
                ' the query doubles single quotes so the value stays inside its string literal.
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Stc_SelectFund
                ElseIf CType(FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qFundCode", "aaAAAFundSdf", Nothing, "qFundCode = '" & Replace(CStr(e.Value), "'", "''") & "'", Nothing, Nothing), DataTable).Rows.Count = 0 Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Str_MsgHdrEmptyFundCode
                Else
                    ' On a valid value, ClearColumnErrors removes the column errors shown for the
                    ' focused row.
                    view.ClearColumnErrors()
                End If
            End If

            If view.FocusedColumn Is colBuyAmt Then
                ' The buy amount must be strictly positive, and a blank value is also refused.
                If e.Value <= 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Round amount cannot be zero, negative or blank"

                Else
                    view.ClearColumnErrors()
                End If
            End If

            If view.FocusedColumn Is colOrdExchgRateRetail Then
                ' The rate must be strictly positive, so a rate typed into this column is never
                ' zero when CellValueChanged divides by it.
                If e.Value <= 0 Then
                    e.Valid = False
                    e.ErrorText = "Exchange Rate cannot be zero or negative"

                Else
                    view.ClearColumnErrors()
                End If
            End If
            If view.FocusedColumn Is colSellAmt Then
                ' Unlike the buy amount, the sell amount may be zero, but it cannot be negative or
                ' blank. A zero sell amount sends CellValueChanged to its profit-reset branch.
                If e.Value < 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Settle Amount cannot be less than zero or blank"

                Else
                    view.ClearColumnErrors()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
