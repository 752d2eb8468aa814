' Sets up and resets an FX order entry control: it fills fixed dropdown items, clears header
' fields and the order grid, and reacts to edits of the institution, transaction type, currency
' pair and first currency. Choosing a pair fetches its description from the utility service,
' offers both sides in cmbCurr1, resets per-pair fields through InitForCurrPair, then selects the
' first side, which fires cmbCurr1_EditValueChanged to set the counter currency and recompute grid
' sell amounts from CalcWSRate. The shared bWSFlag decides which wholesale panels and columns show
' and whether sell amounts use each row's retail rate, while bNew gates the grid's Delete and
' Insert keys.
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports System
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Load data to component"
    Public Sub LoadDataToComponent()
        Try
            ' The two lookups lose their data sources here, and the fixed items below are appended
            ' to the existing lists with no clearing first.
            Me.cmbFI.Properties.DataSource = Nothing
            Me.cmbCurrPair.Properties.DataSource = Nothing

            cmbTranType1.Properties.Items.Add(StrCmdTranTypeBuy)
            cmbTranType1.Properties.Items.Add(StrCmdTranTypeSell)
            cmbSettleType.Properties.Items.Add(StrCmdTOD)
            cmbSettleType.Properties.Items.Add(StrCmdTOM)
            cmbSettleType.Properties.Items.Add(StrCmdSPOT)
            ' The dealer field shows the signed-in user's U_ID.
            txtDealer.Text = SecurityManager.CurrentUser.U_ID
        Catch ex As Exception
            ' When the policy asks for a rethrow, Throw rethrows the original exception with its
            ' stack trace; otherwise the error is absorbed and the method returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

#End Region

#Region "Initialization"
    ''' <summary>
    ''' Puts the control back into a new-order state: dates default to dtBoBizDate, header fields
    ''' are emptied, the grid is rebuilt with one blank row and bNew is set.
    ''' </summary>
    Public Sub Init()
        Try
            Me.dtpTradeDate.DateTime = dtBoBizDate
            Me.cmbSettleType.EditValue = ""
            Me.dtpSpotDate.DateTime = dtBoBizDate
            Me.cmbFI.EditValue = ""
            Me.cmbFI.Text = ""
            Me.cmbCurrPair.EditValue = ""
            Me.cmbCurrPair.Text = ""
            Me.cmbCurr1.EditValue = ""
            Me.cmbCurr1.Text = ""
            Me.cmbCurr2.EditValue = ""
            Me.cmbCurr2.Text = ""
            Me.cmbTranType1.Text = ""
            Me.cmbTranType2.Text = ""
            Me.cmbSettCurr.Text = ""
            Me.cmbTranType1.EditValue = ""
            Me.cmbTranType2.EditValue = ""
            Me.txtTreasuryDealer.EditValue = ""
            Me.txtGroupID.Text = ""
            ' txtCurr is reset to the literal "CUR" rather than to empty, here and in
            ' InitForCurrPair.
            Me.txtCurr.EditValue = "CUR"
            Me.txtCurr1.EditValue = ""
            Me.txtCurr2.EditValue = ""
            Me.txtCshCP.EditValue = ""

            Me.CalcWSAmt1.Value = 0
            Me.CalcWSAmt2.Value = 0
            Me.CalcWSRate.Value = 0
            ' bNew = True is what lets GridControl1_KeyUp act on Delete and Insert.
            bNew = True

            ' pcExRate stays visible in both branches; only the wholesale amount panel and the six
            ' grid columns depend on bWSFlag.
            If bWSFlag Then
                Me.pcWSAmt.Visible = True
                Me.pcExRate.Visible = True

                GridView1.Columns("WSProfit").Visible = True
                GridView1.Columns("OrderExchgRateRetail").Visible = True

                GridView1.Columns("qRepresentativeID").Visible = True
                GridView1.Columns("qInstructionID").Visible = True

                GridView1.Columns("ClientRegion").Visible = True
                GridView1.Columns("ClientType").Visible = True
            Else
                Me.pcWSAmt.Visible = False
                Me.pcExRate.Visible = True

                GridView1.Columns("WSProfit").Visible = False
                GridView1.Columns("OrderExchgRateRetail").Visible = False

                GridView1.Columns("qRepresentativeID").Visible = False
                GridView1.Columns("qInstructionID").Visible = False

                GridView1.Columns("ClientRegion").Visible = False
                GridView1.Columns("ClientType").Visible = False
            End If

            Me.cmbFI.Enabled = True
            Me.cmbCurrPair.Enabled = True
            Me.cmbTranType1.Enabled = True
            Me.cmbCurr1.Enabled = True

            Me.btnCancel.Enabled = False

            ' Same two lookup reloads as InitCMB.
            Me.LoadCMB(Me.cmbFundCode, Nothing)
            Me.LoadCMB(Me.cmbRepresentative, Nothing)

            Me.cmbSettleType.Properties.ReadOnly = False

            ' Rows are cleared before rebinding, and AddNewGridRow then gives the empty grid one
            ' editable line before RemoveControlError runs last.
            Me.DTFXOrder.Rows.Clear()
            Me.GridControl1.DataSource = DTFXOrder

            Me.AddNewGridRow()
            Me.RemoveControlError()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the fund code and representative lookups, leaving every other field as it is.
    ''' </summary>
    Public Sub InitCMB()
        Me.LoadCMB(Me.cmbFundCode, Nothing)
        Me.LoadCMB(Me.cmbRepresentative, Nothing)
    End Sub

    ''' <summary>
    ''' Clears only the fields that depend on the chosen pair; the institution, pair, dates,
    ''' settlement type and group stay as they are.
    ''' </summary>
    Public Sub InitForCurrPair()
        Try
            Me.cmbCurr1.EditValue = ""
            Me.cmbCurr1.Text = ""
            Me.cmbCurr2.EditValue = ""
            Me.cmbCurr2.Text = ""
            Me.cmbTranType1.Text = ""
            Me.cmbTranType2.Text = ""
            Me.cmbSettCurr.Text = ""
            Me.cmbTranType1.EditValue = ""
            Me.cmbTranType2.EditValue = ""
            Me.txtTreasuryDealer.EditValue = ""
            Me.txtCurr.EditValue = "CUR"

            Me.txtCurr1.EditValue = ""
            Me.txtCurr2.EditValue = ""

            Me.CalcWSAmt1.Value = 0
            Me.CalcWSAmt2.Value = 0
            Me.CalcWSRate.Value = 0

            For i As Integer = 0 To Me.GridView1.RowCount - 1
                With Me.GridView1
                    ' Only rows with a fund code are reset: their amounts, retail rate and profit
                    ' go to 0 and remarks to empty, while the fund code itself is kept.
                    If .GetRowCellValue(i, "qFundCode") <> "" Then
                        .SetRowCellValue(i, "BuyAmt", 0)
                        .SetRowCellValue(i, "OrderExchgRateRetail", 0)
                        .SetRowCellValue(i, "SellAmt", 0)
                        .SetRowCellValue(i, "WSProfit", 0)
                        .SetRowCellValue(i, "Remarks", "")
                    End If
                End With
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Mirrors the institution's edit value into txtCshCP, or empties it when the combo text is
    ''' blank.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged
        Try
            If Me.cmbFI.Text <> "" Then
                Me.txtCshCP.EditValue = Me.cmbFI.EditValue
            Else
                Me.txtCshCP.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the second transaction type opposite to the first and labels the currency combos: on
    ''' Buy, cmbCurr1 is tipped as the sell currency and cmbCurr2 as the buy currency, and the
    ''' reverse on Sell.
    ''' </summary>
    Private Sub cmbTranType1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTranType1.EditValueChanged
        Try
            If Me.cmbTranType1.Text = StrCmdTranTypeBuy Then
                Me.cmbTranType2.Text = StrCmdTranTypeSell

                'adding currency tooltip
                Me.cmbCurr1.ShowToolTips = True
                Me.cmbCurr2.ShowToolTips = True
                Me.cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
                Me.cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)

            ElseIf Me.cmbTranType1.Text = StrCmdTranTypeSell Then
                Me.cmbTranType2.Text = StrCmdTranTypeBuy

                'adding currency tooltip
                Me.cmbCurr1.ShowToolTips = True
                Me.cmbCurr2.ShowToolTips = True
                Me.cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
                Me.cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
            Else
                ' Any other text, including the empty value Init sets, blanks the second type and
                ' turns tooltips off.
                Me.cmbTranType2.Text = ""
                'adding currency tooltip
                Me.cmbCurr1.ShowToolTips = False
                Me.cmbCurr2.ShowToolTips = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Items and captions are reset before the empty check, so a cleared pair leaves cmbCurr1 with
    ''' no choices and the amount columns with plain captions.
    ''' </summary>
    Public Sub cmbCurrPair_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrPair.EditValueChanged
        Try
            Me.cmbCurr1.Properties.Items.Clear()
            Me.cmbCurr1.Text = ""
            Me.cmbCurr2.Text = ""

            'rename for currency amount
            GcRetailAmt.Caption = MYLanguage.Col_Amount
            GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount

            If Me.cmbCurrPair.Text <> "" Then
                Dim strCurrPair As String
                Dim strCurr1 As String
                Dim strCurr2 As String
                ' The pair's description is looked up by its code, and GetParam with "/" and
                ' positions 1 and 2 yields the two currencies.
                strCurrPair = FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", Me.cmbCurrPair.Text, "")
                strCurr1 = ClassCommonLib.GetParam(strCurrPair, "/", 1).ToString
                strCurr2 = ClassCommonLib.GetParam(strCurrPair, "/", 2).ToString

                Me.cmbCurr1.Properties.Items.Add(strCurr1)
                Me.cmbCurr1.Properties.Items.Add(strCurr2)

                ' InitForCurrPair must run before cmbCurr1 is set: setting EditValue fires
                ' cmbCurr1_EditValueChanged, and because CalcWSRate has just been zeroed, that
                ' handler fills cmbCurr2 and the settlement currency but skips the grid
                ' recalculation.
                Me.InitForCurrPair()
                Me.cmbCurr1.EditValue = strCurr1

                'rename for currency amount
                Me.GcRetailAmt.Caption = MYLanguage.Col_Amount & " (" & strCurr1 & ")"
                GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount & " (" & strCurr2 & ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Bound to both EditValueChanged and TextChanged, so one change can run it twice; each run
    ''' re-fetches the pair description and recomputes from scratch.
    ''' </summary>
    Private Sub cmbCurr1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurr1.EditValueChanged, cmbCurr1.TextChanged
        Try
            Dim strCurrPair As String
            Dim strCurr1 As String
            Dim strCurr2 As String
            Dim dblSellAmt As Double = 0
            If Me.cmbCurrPair.Text <> "" Then
                strCurrPair = FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", Me.cmbCurrPair.Text, "")
                strCurr1 = ClassCommonLib.GetParam(strCurrPair, "/", 1).ToString
                strCurr2 = ClassCommonLib.GetParam(strCurrPair, "/", 2).ToString

                ' The counter currency and settlement currency become the pair's other side; text
                ' matching neither side leaves them unchanged.
                If Me.cmbCurr1.EditValue <> "" Then
                    If Me.cmbCurr1.Text = strCurr1 Then
                        Me.cmbCurr2.Text = strCurr2
                        Me.cmbSettCurr.Text = strCurr2
                    ElseIf Me.cmbCurr1.Text = strCurr2 Then
                        Me.cmbCurr2.Text = strCurr1
                        Me.cmbSettCurr.Text = strCurr1
                    End If

                    ' A zero wholesale rate skips recalculation entirely, which also keeps the
                    ' divisions below from dividing by CalcWSRate when it is zero.
                    If CalcWSRate.Value <> 0 Then
                        Dim dblWSProfit As Double = 0
                        For i As Integer = 0 To Me.GridView1.RowCount - 1
                            With Me.GridView1
                                If .GetRowCellValue(i, "BuyAmt") <> 0 Then

                                    ' When cmbCurr1 is the pair's first currency, amounts are
                                    ' multiplied by the rate; otherwise they are divided, each
                                    ' rounded to 2 places away from zero.
                                    If Me.cmbCurr1.Text = strCurr1 Then
                                        ' In wholesale mode SellAmt uses the row's retail rate and
                                        ' WSProfit subtracts the amount at CalcWSRate: BuyAmt
                                        ' 1000, retail 1.30, rate 1.25 gives SellAmt 1300.00 and
                                        ' WSProfit 1300.00 - 1250.00 = 50.00. Rows with a retail
                                        ' rate of 0 or less keep their old values.
                                        If bWSFlag Then
                                            If .GetRowCellValue(i, "OrderExchgRateRetail") > 0 Then
                                                dblSellAmt = Math.Round(.GetRowCellValue(i, "BuyAmt") * .GetRowCellValue(i, "OrderExchgRateRetail"), 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(i, "SellAmt", dblSellAmt)
                                                ' CalcWSAmt2 is recomputed inside the loop, once per
                                                ' qualifying row, each time from the same CalcWSAmt1
                                                ' and rate.
                                                CalcWSAmt2.EditValue = Math.Round(CalcWSAmt1.EditValue * CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                                                dblWSProfit = .GetRowCellValue(i, "SellAmt") - Math.Round(.GetRowCellValue(i, "BuyAmt") * CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(i, "WSProfit", dblWSProfit)
                                            End If
                                        Else
                                            ' Outside wholesale mode the header rate alone drives
                                            ' SellAmt: BuyAmt 1000 at 1.25 gives 1250.00.
                                            dblSellAmt = Math.Round(.GetRowCellValue(i, "BuyAmt") * CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                            .SetRowCellValue(i, "SellAmt", dblSellAmt)
                                        End If
                                    Else
                                        If bWSFlag Then
                                            If .GetRowCellValue(i, "OrderExchgRateRetail") > 0 Then
                                                ' Division case of the same example: 1000 / 1.30
                                                ' gives SellAmt 769.23, 1000 / 1.25 gives 800.00, so
                                                ' WSProfit is -30.77.
                                                dblSellAmt = Math.Round(.GetRowCellValue(i, "BuyAmt") / .GetRowCellValue(i, "OrderExchgRateRetail"), 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(i, "SellAmt", dblSellAmt)
                                                CalcWSAmt2.EditValue = Math.Round(CalcWSAmt1.EditValue / CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                                                dblWSProfit = .GetRowCellValue(i, "SellAmt") - Math.Round(.GetRowCellValue(i, "BuyAmt") / CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(i, "WSProfit", dblWSProfit)
                                            End If
                                        Else
                                            dblSellAmt = Math.Round(.GetRowCellValue(i, "BuyAmt") / CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                            .SetRowCellValue(i, "SellAmt", dblSellAmt)
                                        End If
                                    End If

                                Else
                                    ' Rows with zero BuyAmt only get WSProfit zeroed; their
                                    ' SellAmt is left alone.
                                    .SetRowCellValue(i, "WSProfit", 0)
                                End If
                            End With
                        Next
                    End If
                End If
            End If

            ' Runs even without a pair; both currencies are sorted alphabetically so txtCurr1 and
            ' txtCurr2 hold the pair in a fixed order whatever the trade direction, e.g. {"USD",
            ' "EUR"} gives "EUR" then "USD".
            If Me.cmbCurr1.EditValue <> "" And Me.cmbCurr2.EditValue <> "" Then
                Dim arrCurr() As String = {Me.cmbCurr1.Text, Me.cmbCurr2.Text}
                Array.Sort(arrCurr)
                Me.ArrangeCurr(arrCurr)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the first two elements of myList to txtCurr1 and txtCurr2 by late-bound indexing, so
    ''' the argument needs at least two elements.
    ''' </summary>
    Private Sub ArrangeCurr(ByVal myList As IEnumerable)
        Try
            Dim objItem As Object
            Dim myCnt As Integer = 0

            For Each objItem In myList
                myCnt += 1
            Next

            Me.txtCurr1.Text = myList(0)
            Me.txtCurr2.Text = myList(1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    Private Sub GridControl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyUp
        Try
            ' Delete removes the selected rows only after the user confirms, and only while bNew
            ' is set.
            If e.KeyCode = Keys.Delete And bNew = True Then
                If MsgBox(strMsgConfirmDelete, MsgBoxStyle.YesNo, strDeleteConfirmation) = MsgBoxResult.Yes Then
                    Me.GridView1.DeleteSelectedRows()
                End If
            End If

            If e.KeyCode = Keys.Insert And bNew = True Then
                With Me.GridView1
                    ' myRow is -1 on an empty grid; Insert then adds a row, otherwise only when
                    ' the last row has a fund code and a nonzero amount, so blank rows cannot pile
                    ' up.
                    Dim myRow As Integer = .RowCount - 1
                    Dim myCode As String = .GetRowCellValue(myRow, Me.GcFund)
                    If myRow < 0 Then
                        Me.AddNewGridRow()

                        ' e.Handled is set only when a row was actually added.
                        e.Handled = True
                    ElseIf .GetRowCellValue(myRow, Me.GcFund) <> "" And Not .GetRowCellValue(myRow, Me.GcRetailAmt) = 0 Then

                        Me.AddNewGridRow()

                        e.Handled = True
                    End If
                End With
            End If

            ' After any key the grid is initialized and columns are refitted to their content.
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw 'user defined rethrow statement.
            End If
        End Try
    End Sub

    ''' <summary>
    ''' AddNewRow focuses the new row, so the focused-row setters fill it; these five columns start
    ''' as empty strings, not nulls, which the later comparisons with "" rely on.
    ''' </summary>
    Private Sub AddNewGridRow()
        With Me.GridView1
            .AddNewRow()
            .SetFocusedRowCellValue(Me.GcFund, "")
            .SetFocusedRowCellValue(GcPCM, "")
            .SetFocusedRowCellValue(GcCurOrdID, "")
            .SetFocusedRowCellValue(Me.GcInstructionID, "")
            .SetFocusedRowCellValue(Me.GcRemarks, "")
        End With
    End Sub
End Class
