' Drives the currency-pair side of an FX deal entry control. Picking a pair splits it into two
' currencies and offers them as the only choices for the first currency. It also resets entry
' fields and grid amounts and adds currency suffixes to the amount column captions. Choosing the
' first currency sets the second and settlement currencies to the other side of the pair,
' recalculates each grid row's sell amount (and profit when bWSFlag is set) by multiplying or
' dividing by the rate, then writes the pair in sorted order to txtCurr1 and txtCurr2. Each
' handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when
' the policy returns True.
Imports FendarenCommonLib

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Clears currency, transaction-type and wholesale fields for a new pair, except txtCurr, which
    ''' is set to ProductCode rather than blanked.
    ''' </summary>
    Sub InitForCurrPair()
        Try


            ' Blanking cmbCurr1 can raise its change handler, but with an empty EditValue that
            ' handler skips all recalculation.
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
            Me.txtCurr.EditValue = ProductCode
            Me.txtCurr1.EditValue = ""
            Me.txtCurr2.EditValue = ""

            Me.CalcWSAmt1.Value = 0
            Me.CalcWSAmt2.Value = 0
            Me.CalcWSRate.Value = 0
            'clear grid
            With Me.GridView1
                For IntI As Integer = 0 To .RowCount - 1
                    ' Grid rows with an empty qFundCode are left untouched; only rows with a fund
                    ' have their amounts, rate and remarks zeroed.
                    If (.GetRowCellValue(IntI, "qFundCode") <> "") Then


                        .SetRowCellValue(IntI, "BuyAmt", 0)
                        .SetRowCellValue(IntI, "ExchgRateRetail", 0)
                        .SetRowCellValue(IntI, "SellAmt", 0)
                        .SetRowCellValue(IntI, "WSProfit", 0)
                        .SetRowCellValue(IntI, "Remarks", "")

                    End If

                Next

            End With

        Catch ex As Exception
            ' HandleException returns True when the named policy wants the exception propagated,
            ' and the bare Throw keeps the original stack trace.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFI_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged, cmbFI.TextChanged
        Try

            ' An EditValue of Nothing compares equal to "" in Visual Basic, so a cleared combo
            ' takes the Else branch and blanks txtCshCP.
            If (Me.cmbFI.EditValue <> "") Then
                Me.txtCshCP.Text = CStr(Me.cmbFI.EditValue)
            Else
                Me.txtCshCP.EditValue = ""
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTranType1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTranType1.EditValueChanged
        Try
            ' The two transaction-type combos are kept opposite. A Buy on side 1 forces Sell on
            ' side 2, and the currency tooltips are labelled to match.
            If Me.cmbTranType1.Text = StrCmdTranTypeBuy Then
                Me.cmbTranType2.Text = StrCmdTranTypeSell
                Me.cmbCurr1.ShowToolTips = True
                Me.cmbCurr2.ShowToolTips = True
                Me.cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
                Me.cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
            ElseIf Me.cmbTranType1.Text = StrCmdTranTypeSell Then
                Me.cmbTranType2.Text = StrCmdTranTypeBuy
                Me.cmbCurr1.ShowToolTips = True
                Me.cmbCurr2.ShowToolTips = True
                Me.cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
                Me.cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
            Else
                ' Any other text clears the partner type and hides the tooltips. The last SuperTip
                ' set stays attached and reappears if a type is chosen again.
                Me.cmbTranType2.Text = ""
                Me.cmbCurr1.ShowToolTips = False
                Me.cmbCurr2.ShowToolTips = False
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Public Sub cmbCurrPair_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCurrPair.EditValueChanged
        Try
            ' Clearing the items first means cmbCurr1 offers only the two currencies of the newly
            ' chosen pair.
            Me.cmbCurr1.Properties.Items.Clear()
            Me.cmbCurr1.Text = ""
            Me.cmbCurr2.Text = ""
            ' Captions are reset without a suffix so that an emptied pair shows no stale currency
            ' codes.
            GcRetailAmt.Caption = MainMdl.MYLanguage.Col_Amount
            GcRetailSettledAmt.Caption = MainMdl.MYLanguage.Col_SettleAmount

            If (Me.cmbCurrPair.Text <> "") Then

                Dim sCurrPair As String
                Dim sCurr1 As String
                Dim sCurr2 As String

                ' The pair's EditValue is split on "/", and parts 1 and 2 are taken as the first
                ' and second currencies.
                sCurrPair = CStr(Me.cmbCurrPair.EditValue)
                sCurr1 = GetParam(sCurrPair, "/", 1).ToString
                sCurr2 = GetParam(sCurrPair, "/", 2).ToString
                Me.cmbCurr1.Properties.Items.Add(sCurr1)
                Me.cmbCurr1.Properties.Items.Add(sCurr2)
                ' The reset runs after the items are loaded but before cmbCurr1 is given its
                ' default. Otherwise InitForCurrPair would blank the default that the next line
                ' sets, which in turn fills cmbCurr2 and the settlement currency.
                InitForCurrPair()
                Me.cmbCurr1.EditValue = sCurr1

                GcRetailAmt.Caption = MainMdl.MYLanguage.Col_Amount & " (" & sCurr1 & ")"
                GcRetailSettledAmt.Caption = MainMdl.MYLanguage.Col_SettleAmount & " (" & sCurr2 & ")"

            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCurr1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCurr1.EditValueChanged, cmbCurr1.TextChanged
        Try
            Dim sCurr1 As String
            Dim sCurr2 As String
            Dim SellAmt As Double = 0
            Dim WSProfit As Double = 0

            ' Without a chosen pair there is no direction to work out, so only the sorting step
            ' below can run.
            If Me.cmbCurrPair.Text <> "" Then
                Dim sCurrPair As String
                sCurrPair = Me.cmbCurrPair.Text
                sCurr1 = GetParam(sCurrPair, "/", 1).ToString
                sCurr2 = GetParam(sCurrPair, "/", 2).ToString

                If Me.cmbCurr1.EditValue <> "" Then
                    ' If cmbCurr1 matches neither side of the pair, cmbCurr2 and the settlement
                    ' currency keep their previous values.
                    If Me.cmbCurr1.Text = sCurr1 Then
                        Me.cmbCurr2.Text = sCurr2
                        Me.cmbSettCurr.Text = sCurr2

                    ElseIf Me.cmbCurr1.Text = sCurr2 Then
                        Me.cmbCurr2.Text = sCurr1
                        Me.cmbSettCurr.Text = sCurr1

                    End If

                    ' A zero wholesale rate skips the whole recalculation, which also keeps the
                    ' divide branches from dividing by zero.
                    If Me.CalcWSRate.Value <> 0 Then
                        With Me.GridView1
                            For IntI As Integer = 0 To .RowCount - 1
                                ' Rows with no buy amount keep their sell amount but have their
                                ' profit reset to 0.
                                If (.GetRowCellValue(IntI, "BuyAmt") <> 0) Then
                                    If Me.cmbCurr1.Text = sCurr1 Then
                                        ' With bWSFlag set, the row's retail rate gives SellAmt
                                        ' and profit is measured against the wholesale rate. For
                                        ' example, BuyAmt 1000 at retail 1.35 gives SellAmt
                                        ' 1350.00, and at wholesale 1.34 the profit is 1350.00 -
                                        ' 1340.00 = 10.00.
                                        If bWSFlag = True Then
                                            ' Rows without a positive retail rate are left as they
                                            ' are.
                                            If .GetRowCellValue(IntI, "ExchgRateRetail") > 0 Then
                                                SellAmt = Math.Round(.GetRowCellValue(IntI, "BuyAmt") * .GetRowCellValue(IntI, "ExchgRateRetail"), 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(IntI, "SellAmt", SellAmt)
                                                ' CalcWSAmt2 is recomputed from CalcWSAmt1 on every
                                                ' qualifying row, always to the same value.
                                                Me.CalcWSAmt2.EditValue = Math.Round(Me.CalcWSAmt1.EditValue * Me.CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                                                WSProfit = .GetRowCellValue(IntI, "SellAmt") - Math.Round(.GetRowCellValue(IntI, "BuyAmt") * Me.CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(IntI, "WSProfit", WSProfit)
                                            End If
                                        Else
                                            ' Without the flag, SellAmt comes straight from the
                                            ' wholesale rate and WSProfit is not written.
                                            SellAmt = Math.Round(.GetRowCellValue(IntI, "BuyAmt") * Me.CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                            .SetRowCellValue(IntI, "SellAmt", SellAmt)
                                        End If
                                    Else
                                        ' The reverse direction divides instead. For example,
                                        ' BuyAmt 1350 at retail 1.35 gives 1000.00, at wholesale
                                        ' 1.34 gives 1007.46, so the profit is -7.46.
                                        If bWSFlag = True Then
                                            If .GetRowCellValue(IntI, "ExchgRateRetail") > 0 Then
                                                SellAmt = Math.Round(.GetRowCellValue(IntI, "BuyAmt") / .GetRowCellValue(IntI, "ExchgRateRetail"), 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(IntI, "SellAmt", SellAmt)
                                                Me.CalcWSAmt2.EditValue = Math.Round(Me.CalcWSAmt1.EditValue / Me.CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                                                WSProfit = .GetRowCellValue(IntI, "SellAmt") - Math.Round(.GetRowCellValue(IntI, "BuyAmt") / Me.CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                                .SetRowCellValue(IntI, "WSProfit", WSProfit)
                                            End If
                                        Else
                                            SellAmt = Math.Round(.GetRowCellValue(IntI, "BuyAmt") / Me.CalcWSRate.Value, 2, MidpointRounding.AwayFromZero)
                                            .SetRowCellValue(IntI, "SellAmt", SellAmt)

                                        End If
                                    End If
                                Else
                                    .SetRowCellValue(IntI, "WSProfit", 0)
                                End If
                            Next
                        End With
                    End If
                End If
            End If

            ' The two currencies are written out only once both combos hold a value.
            If (Me.cmbCurr1.EditValue <> "" And Me.cmbCurr2.EditValue <> "") Then
                Dim currArr(1) As String
                currArr(0) = Me.cmbCurr1.Text
                currArr(1) = Me.cmbCurr2.Text
                ' Array.Sort orders the two codes by string comparison, so txtCurr1 gets the code
                ' that sorts first whichever side the user picked. For example, "USD" and "SGD"
                ' become "SGD", "USD".
                Array.Sort(currArr)
                ArrangeCurr(currArr)
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Puts the first two elements of the list into txtCurr1 and txtCurr2. Indexing myList(0) is
    ''' late-bound, so the caller must pass an indexable collection, such as the two-element array
    ''' above.
    ''' </summary>
    Private Sub ArrangeCurr(ByVal myList As IEnumerable)
        Try
            Dim counterA As Integer = 0

            For Each item In myList
                counterA += 1
            Next

            Me.txtCurr1.Text = myList(0)
            Me.txtCurr2.Text = myList(1)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
