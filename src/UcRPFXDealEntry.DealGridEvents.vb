' Keeps the buy amount, sell amount, retail rate and wholesale profit of each FX deal grid row in
' step when one of them is edited, and fills client type and region from the fund code. It also
' chooses cell editors, paints highlights and the footer, and turns grid editing on or off. The
' handlers share the bImport and bWSFlag mode flags and read the header controls cmbCurrPair,
' cmbCurr1, cmbSettCurr and CalcWSRate. Outside import mode, an amount or rate edit works only
' after a currency pair and currency are chosen. Otherwise focus moves to cmbCurrPair and the row
' is left as it is.
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles one edited column per call. It snapshots the focused row's amounts, rate, profit and
    ''' pair, then derives whichever values the edit leaves open. Values derived from another value
    ''' are written to the DataRow directly. Profit is reset to zero through SetRowCellValue.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim str As String
            Dim row As DataRow
            Dim buyAmt As Double
            Dim sellAmt As Double
            Dim rate As Decimal
            Dim ws As Decimal
            Dim cp As String
            Dim area As String
            Dim cust As String


            ' The values come from the focused row, while the writes go to e.RowHandle. If no data
            ' row is focused, row is Nothing and the reads below throw. An empty (DBNull) amount,
            ' rate or profit cell fails the conversion to Double or Decimal. Either exception goes
            ' to the Catch at the end.
            row = view.GetFocusedDataRow
            sellAmt = row("SellAmt")
            buyAmt = row("BuyAmt")
            rate = row("ExchgRateRetail")
            ws = CDbl(row("WSProfit"))
            cp = row("CurrencyPair").ToString

            ' A lookup result of "0" counts as no value, and the cell is blanked.
            If e.Column.FieldName = "qFundCode" Then
                area = UtilityService.GetDesc("Value", "aaAAARptAttributeSdf",
                                                    "qFundCode", view.GetRowCellValue(e.RowHandle, "qFundCode"),
                                                    "and qRptAttGrp = 'FUND' and Attribute = 'ClientRegion'")
                cust = UtilityService.GetDesc("Value", "aaAAARptAttributeSdf",
                                                    "qFundCode", view.GetRowCellValue(e.RowHandle, "qFundCode"),
                                                    "and qRptAttGrp = 'FUND' and Attribute = 'ClientType'")
                If cust <> "0" Then
                    ' SetRowCellValue raises CellValueChanged again for ClientType or
                    ' ClientRegion, but no branch in this handler matches those columns.
                    view.SetRowCellValue(e.RowHandle, "ClientType", cust)
                Else
                    view.SetRowCellValue(e.RowHandle, "ClientType", "")
                End If
                If area <> "0" Then
                    view.SetRowCellValue(e.RowHandle, "ClientRegion", area)
                Else
                    view.SetRowCellValue(e.RowHandle, "ClientRegion", "")
                End If

            End If

            If e.Column.FieldName = "ExchgRateRetail" Then
                If bImport Then
                    If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                        ' The settlement currency is taken as the last three characters of the
                        ' pair. For "ABC/XYZ", rounding uses "XYZ".
                        If cp.Length = 0 Then
                            MessageBox.Show(MYLanguage.Stc_CurrencyPair, MYLanguage.Stt_CurrencyPair, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            sellAmt = UtilityService.CurrencyRound(buyAmt * rate, cp.Substring(cp.Length - 3))
                            row("SellAmt") = sellAmt
                        End If
                    End If
                Else
                    ' The header pair and currency must both be set, because the
                    ' multiply-or-divide direction below depends on them.
                    If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                        ' When cmbCurr1 equals this part of the pair, amounts convert by
                        ' multiplying by the rate, and otherwise by dividing. The same test is
                        ' used in every branch below.
                        str = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                        ' Outside wholesale mode, a rate edit changes nothing else in the row.
                        If bWSFlag Then
                            If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                                If cmbCurr1.Text = str Then
                                    ' Example: buy 1000 at rate 1.25 gives sell 1250. With
                                    ' CalcWSRate 1.2, the wholesale value is 1200, so the profit
                                    ' is 50. In the divide branch, sell is 800, and with
                                    ' CalcWSRate 1.0 the profit is 800 - 1000 = -200.
                                    sellAmt = UtilityService.CurrencyRound(buyAmt * rate, cmbSettCurr.EditValue)
                                    row("SellAmt") = sellAmt
                                    ' CalcWSRate.Text is converted from text at each use. Empty or
                                    ' non-numeric text throws, and the Catch handles it.
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                Else
                                    sellAmt = UtilityService.CurrencyRound(buyAmt / rate, cmbSettCurr.EditValue)
                                    row("SellAmt") = sellAmt
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                End If
                            Else
                                ' With no buy amount, the buy amount is worked back from the sell
                                ' amount instead.
                                If view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 And rate <> 0 Then
                                    If cmbCurr1.Text = str Then
                                        ' Buy amounts always round to two decimals, away from
                                        ' zero, whatever the currency. Sell amounts go through
                                        ' CurrencyRound with the settlement currency. Example:
                                        ' sell 1250 at rate 1.25 gives buy 1000.00.
                                        buyAmt = Math.Round(sellAmt / rate, 2, MidpointRounding.AwayFromZero)
                                        row("BuyAmt") = buyAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    Else
                                        buyAmt = Math.Round(sellAmt * rate, 2, MidpointRounding.AwayFromZero)
                                        row("BuyAmt") = buyAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    End If
                                Else
                                    ' A new rate with no sell amount to work from, or a zero
                                    ' rate, leaves no profit, so the profit is reset to zero.
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If
                            End If
                        End If
                    Else
                        ' Exit Sub is skipped here, so the SellAmt and BuyAmt tests below still
                        ' run. They do nothing, because the column differs.
                        cmbCurrPair.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Sell edits are handled the same way in import mode and outside it.
            If e.Column.FieldName = "SellAmt" Then
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                    str = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                    If bWSFlag Then
                        ' With both amounts set and no rate yet, the rate is derived from them.
                        ' Example: sell 1250 / buy 1000 gives 1.25, kept to 12 decimals.
                        If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") = 0 Then
                            If cmbCurr1.Text = str Then
                                rate = Math.Round(sellAmt / buyAmt, 12, MidpointRounding.AwayFromZero)
                                row("ExchgRateRetail") = rate
                                ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                row("WSProfit") = ws
                            Else
                                rate = Math.Round(buyAmt / sellAmt, 12, MidpointRounding.AwayFromZero)
                                row("ExchgRateRetail") = rate
                                ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                row("WSProfit") = ws
                            End If
                        Else
                            ' With all three set, the rate and buy amount stay as they are, and
                            ' only the profit is recomputed against the new sell amount.
                            If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                If cmbCurr1.Text = str Then
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                Else
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                End If
                            Else
                                ' With a rate but no buy amount, the buy amount is derived from
                                ' the sell amount and rate.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") = 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                    If cmbCurr1.Text = str Then
                                        buyAmt = Math.Round(sellAmt / rate, 2, MidpointRounding.AwayFromZero)
                                        row("BuyAmt") = buyAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    Else
                                        buyAmt = Math.Round(sellAmt * rate, 2, MidpointRounding.AwayFromZero)
                                        row("BuyAmt") = buyAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    End If
                                Else
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If
                            End If
                        End If
                    Else
                        ' Outside wholesale mode, CalcWSRate takes the place of the row rate. It
                        ' fills the buy amount only when none was entered.
                        If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") = 0 And CalcWSRate.Text <> 0 Then
                            If cmbCurr1.Text = str Then
                                buyAmt = Math.Round(sellAmt / CalcWSRate.Text, 2, MidpointRounding.AwayFromZero)
                                row("BuyAmt") = buyAmt
                            Else
                                buyAmt = Math.Round(sellAmt * CalcWSRate.Text, 2, MidpointRounding.AwayFromZero)
                                row("BuyAmt") = buyAmt
                            End If
                        End If
                        ' Outside wholesale mode, the profit is always zero after a sell edit.
                        view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                    End If
                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If

            End If

            ' Follows the same layout as the SellAmt block. A new buy amount fills the rate when
            ' it is missing, or otherwise the sell amount.
            If e.Column.FieldName = "BuyAmt" Then
                If bImport Then
                    ' e.Value and the BuyAmt cell hold the same value here. A rate of zero fails
                    ' the check and leaves the sell amount as it is.
                    If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And rate > 0 Then
                        If cp.Length = 0 Then
                            MessageBox.Show(MYLanguage.Stc_CurrencyPair, MYLanguage.Stt_CurrencyPair, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            sellAmt = UtilityService.CurrencyRound(buyAmt * rate, cp.Substring(cp.Length - 3))
                            row("SellAmt") = sellAmt
                        End If
                    End If
                Else
                    If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                        str = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                        If bWSFlag Then
                            ' With both amounts set and no rate yet, the rate is derived, as in
                            ' the SellAmt block.
                            If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") = 0 Then
                                If cmbCurr1.Text = str Then
                                    rate = Math.Round(sellAmt / buyAmt, 12, MidpointRounding.AwayFromZero)
                                    row("ExchgRateRetail") = rate
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                Else
                                    rate = Math.Round(buyAmt / sellAmt, 12, MidpointRounding.AwayFromZero)
                                    row("ExchgRateRetail") = rate
                                    ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                    row("WSProfit") = ws
                                End If
                            Else
                                ' With a rate set, the sell amount is recomputed from the new buy
                                ' amount, even when a sell amount already exists.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                    If cmbCurr1.Text = str Then
                                        sellAmt = UtilityService.CurrencyRound(buyAmt * rate, cmbSettCurr.EditValue)
                                        row("SellAmt") = sellAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    Else
                                        sellAmt = UtilityService.CurrencyRound(buyAmt / rate, cmbSettCurr.EditValue)
                                        row("SellAmt") = sellAmt
                                        ws = CDec((sellAmt - UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)))
                                        row("WSProfit") = ws
                                    End If
                                Else
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If
                            End If
                        Else
                            ' Outside wholesale mode, any nonzero buy amount overwrites the sell
                            ' amount using CalcWSRate, and the profit stays zero.
                            If e.Value <> 0 And CalcWSRate.Text <> 0 Then
                                If cmbCurr1.Text = str Then
                                    sellAmt = UtilityService.CurrencyRound(buyAmt * CalcWSRate.Text, cmbSettCurr.EditValue)
                                    row("SellAmt") = sellAmt
                                Else
                                    sellAmt = UtilityService.CurrencyRound(buyAmt / CalcWSRate.Text, cmbSettCurr.EditValue)
                                    row("SellAmt") = sellAmt
                                End If
                            End If
                            view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                        End If
                    Else
                        cmbCurrPair.Focus()
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As System.Exception
            ' The exception is rethrown only when the "PresentationPolicy" policy says so.
            ' Otherwise the edit ends quietly with the row partly updated.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Runs for every cell the grid shows. It gives the listed columns their lookup editors, and
    ''' other columns keep their default editor.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then e.RepositoryItem = Me.cmbFundCode
        If e.Column.FieldName = "qRepresentativeID" Then e.RepositoryItem = Me.cmbRepresentative
        If e.Column.FieldName = "qCPCode" Then e.RepositoryItem = Me.cmbCPCode
        If e.Column.FieldName = "CurrencyPair" Then e.RepositoryItem = Me.cmbCurrencyPair
        If e.Column.FieldName = "qTrnCode" Then e.RepositoryItem = Me.cmbTrnCode
    End Sub

#Region "Custom Draw"
    ''' <summary>
    ''' Sets the display look per cell as it is painted. It changes no data.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "Remarks" Or e.Column.FieldName = "ClientRegion" Or e.Column.FieldName = "ClientType" Or e.Column.FieldName = "qInstructionID" Or e.Column.FieldName = "WSProfit" Then
            ' These columns are set to a white background first. The wholesale rules below can
            ' then override it for WSProfit and BuyAmt.
            e.Appearance.BackColor = Color.White
        End If
        If bWSFlag Then
            If e.Column.FieldName = "WSProfit" Then
                ' A negative profit means the retail side is below the CalcWSRate value. Example:
                ' the -200 case above is shown bold red on salmon.
                If e.CellValue < 0 Then
                    e.Appearance.Font = e.Cache.GetFont(GridView1.Appearance.Row.Font, FontStyle.Bold)
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.BackColor = Color.LightSalmon
                End If
            End If
            If e.Column.FieldName = "BuyAmt" And GridView1.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                ' CheckTotalAmt is called for each nonzero BuyAmt cell on each paint, so it needs
                ' to stay cheap.
                If CheckTotalAmt() = False Then
                    e.Appearance.BackColor = Color.LightSalmon
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints the whole footer as a light sky blue to alice blue vertical gradient with a raised 3D
    ''' border.
    ''' </summary>
    Private Sub GridView1_CustomDrawFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawFooter
        Dim CustomBrush As Brush
        CustomBrush = e.Cache.GetGradientBrush(e.Bounds, Color.LightSkyBlue, Color.AliceBlue, Drawing2D.LinearGradientMode.Vertical) ' Vertical color gradient
        e.Graphics.FillRectangle(CustomBrush, e.Bounds)
        System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Windows.Forms.Border3DStyle.RaisedOuter)
        ' Setting Handled stops the grid's default footer painting, which would otherwise draw
        ' over the gradient.
        e.Handled = True
    End Sub

#End Region

    ''' <summary>
    ''' Each click on the grid control checks the header validation again and sets whether the grid
    ''' can be edited.
    ''' </summary>
    Private Sub gcFxTrn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcFxTrn.Click
        Try
            ' Import mode skips header validation and always lets the grid be edited.
            If bImport Then
                GridView1.OptionsBehavior.Editable = True
            Else
                If bWSFlag Then
                    ' In wholesale mode, both the deal and wholesale validation providers must
                    ' pass, or the grid is made read-only.
                    If dvpFXDeal.Validate = True And dvpFXDealWS.Validate = True Then
                        GridView1.OptionsBehavior.Editable = True
                    Else
                        GridView1.OptionsBehavior.Editable = False
                    End If
                Else
                    If dvpFXDeal.Validate = True Then
                        GridView1.OptionsBehavior.Editable = True
                    Else
                        GridView1.OptionsBehavior.Editable = False
                    End If
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
