''' <summary>
''' Shows eight fee amounts for editing and spreads any fees the user changes across the rows of a
''' DataTable in proportion to each row's Quantity. The caller loads the original amounts with
''' PassFee, shows the form, and after it closes calls GetDT with the table to update. The eight
''' private fee fields keep the loaded amounts as a baseline. Leaving any box compares every box
''' against that baseline and records the result in EditChecker. BtnOK clears OKClose, and GetDT
''' writes to the table only after that has happened, and only the columns whose flag is set.
''' </summary>
Public Class FormRadarStockAlloProrateFees

    ''' <summary>
    ''' Starts True and only BtnOK sets it False, so closing the form any other way makes GetDT
    ''' write nothing and return its default False.
    ''' </summary>
    Private OKClose As Boolean = True

    ''' <summary>
    ''' These eight fields hold the amounts given to PassFee, kept as the reference that edited box
    ''' values are compared against.
    ''' </summary>
    Private BrokerageFee As Double
    Private ClearingFee As Double
    Private StampDuty As Double
    Private OtherFee As Double
    Private VAT As Double
    Private FVAT As Double
    Private FSalesTax As Double
    Private FTranLevy As Double
    ''' <summary>
    ''' Index 0 to 7 follows the same fee order used by the Fee and ColumnName arrays in GetDT, so a
    ''' flag at index j controls column ColumnName(j).
    ''' </summary>
    Private EditChecker(7) As Boolean

    Sub New()

        InitializeComponent()

        ApplyUIText()

        BrokerageFee = 0
        ClearingFee = 0
        StampDuty = 0
        OtherFee = 0
        VAT = 0
        FVAT = 0
        FSalesTax = 0
        FTranLevy = 0

    End Sub

    ''' <summary>
    ''' Sets every caption and tooltip from MYLanguage, so the on-screen text follows the active
    ''' language.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_FeesProrate
        LblTitle.Text = MYLanguage.Lbl_FeesDetails
        LblBrokerageFee.Text = MYLanguage.Lbl_BrokerageFee
        LblClearingFee.Text = MYLanguage.Lbl_ClearingFee
        LblStampDuty.Text = MYLanguage.Lbl_StampDuty
        LblOtherFee.Text = MYLanguage.Lbl_OtherFee
        LblVAT.Text = MYLanguage.Lbl_SSTAmt
        LblFVAT.Text = MYLanguage.Lbl_VATF
        LblFSalesTax.Text = MYLanguage.Lbl_SalesTax
        LblFTranLevy.Text = MYLanguage.Lbl_TransactionLevy
        BtnOK.Text = MYLanguage.Btn_OK

        TxtBrokerageFee.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerageFee, MYLanguage.Stc_BrokerageFee)
        TxtClearingFee.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        TxtStampDuty.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        TxtOtherFee.SuperTip = GetSuperTips(MYLanguage.Stt_OtherFee, MYLanguage.Stc_OtherFee)
        TxtVAT.SuperTip = GetSuperTips(MYLanguage.Stt_SSTAmt, MYLanguage.Stc_SSTAmt)
        TxtFVAT.SuperTip = GetSuperTips(MYLanguage.Stt_VATF, MYLanguage.Stc_VATFAmount)
        TxtFSalesTax.SuperTip = GetSuperTips(MYLanguage.Stt_SalesTax, MYLanguage.Stc_SalesTaxAmount)
        TxtFTranLevy.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionLevy, MYLanguage.Stc_TransactionLevyAmount)


    End Sub

    ''' <summary>
    ''' Clearing OKClose before Close is what lets GetDT tell a confirmed close from any other
    ''' close.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        OKClose = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets both the baseline and the boxes from the caller's values, then clears every edit flag
    ''' so that nothing counts as edited right after loading.
    ''' </summary>
    Public Sub PassFee(ByVal UCBrokerageFee As Double, ByVal UCClearingFee As Double, ByVal UCStampDuty As Double, ByVal UCOtherFee As Double, ByVal UCVAT As Double, _
                       ByVal UCFVAT As Double, ByVal UCFSalesTax As Double, ByVal UCFTranLevy As Double)

        BrokerageFee = UCBrokerageFee
        ClearingFee = UCClearingFee
        StampDuty = UCStampDuty
        OtherFee = UCOtherFee
        VAT = UCVAT
        FVAT = UCFVAT
        FSalesTax = UCFSalesTax
        FTranLevy = UCFTranLevy

        TxtBrokerageFee.EditValue = BrokerageFee
        TxtClearingFee.EditValue = ClearingFee
        TxtStampDuty.EditValue = StampDuty
        TxtOtherFee.EditValue = OtherFee
        TxtVAT.EditValue = VAT
        TxtFVAT.EditValue = FVAT
        TxtFSalesTax.EditValue = FSalesTax
        TxtFTranLevy.EditValue = FTranLevy

        For i As Integer = 0 To 7
            EditChecker(i) = False
        Next

    End Sub

    ''' <summary>
    ''' Despite its name, this runs on LostFocus of any fee box and rechecks all eight boxes, not
    ''' just the one that lost focus. A box changed back to its loaded value turns white again and
    ''' loses its flag.
    ''' </summary>
    Private Sub AllFees_EditValueChanged(sender As Object, e As EventArgs) Handles TxtBrokerageFee.LostFocus, TxtClearingFee.LostFocus, TxtStampDuty.LostFocus, _
        TxtOtherFee.LostFocus, TxtFVAT.LostFocus, TxtFSalesTax.LostFocus, TxtFTranLevy.LostFocus, TxtVAT.LostFocus

        Try

            If BrokerageFee <> TxtBrokerageFee.EditValue Then
                TxtBrokerageFee.BackColor = Color.LightGoldenrodYellow
                EditChecker(0) = True
            Else
                TxtBrokerageFee.BackColor = Color.White
                EditChecker(0) = False
            End If

            If ClearingFee <> TxtClearingFee.EditValue Then
                TxtClearingFee.BackColor = Color.LightGoldenrodYellow
                EditChecker(1) = True
            Else
                TxtClearingFee.BackColor = Color.White
                EditChecker(1) = False
            End If

            If StampDuty <> TxtStampDuty.EditValue Then
                TxtStampDuty.BackColor = Color.LightGoldenrodYellow
                EditChecker(2) = True
            Else
                TxtStampDuty.BackColor = Color.White
                EditChecker(2) = False
            End If

            If OtherFee <> TxtOtherFee.EditValue Then
                TxtOtherFee.BackColor = Color.LightGoldenrodYellow
                EditChecker(3) = True
            Else
                TxtOtherFee.BackColor = Color.White
                EditChecker(3) = False
            End If

            If VAT <> TxtVAT.EditValue Then
                TxtVAT.BackColor = Color.LightGoldenrodYellow
                EditChecker(4) = True
            Else
                TxtVAT.BackColor = Color.White
                EditChecker(4) = False
            End If

            If FVAT <> TxtFVAT.EditValue Then
                TxtFVAT.BackColor = Color.LightGoldenrodYellow
                EditChecker(5) = True
            Else
                TxtFVAT.BackColor = Color.White
                EditChecker(5) = False
            End If

            If FSalesTax <> TxtFSalesTax.EditValue Then
                TxtFSalesTax.BackColor = Color.LightGoldenrodYellow
                EditChecker(6) = True
            Else
                TxtFSalesTax.BackColor = Color.White
                EditChecker(6) = False
            End If

            If FTranLevy <> TxtFTranLevy.EditValue Then
                TxtFTranLevy.BackColor = Color.LightGoldenrodYellow
                EditChecker(7) = True
            Else
                TxtFTranLevy.BackColor = Color.White
                EditChecker(7) = False
            End If

        Catch ex As Exception
            ' The exception policy decides whether the error goes on to the caller; when it
            ' returns False the error is dropped here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' For each flagged fee, row share = fee × row Quantity / total Quantity, rounded for the row's
    ''' SettCurrency. Example: a fee of 100 over quantities 3 and 1 gives 75 and 25. Returns True
    ''' once OK was pressed and the table has rows, even when total quantity is not positive and
    ''' nothing is written. Returns False otherwise, or after an exception that the policy does not
    ''' rethrow.
    ''' </summary>
    Public Function GetDT(ByVal DT As DataTable) As Boolean

        Try

            If Not OKClose Then

                Dim Fee(7) As Double
                Dim ColumnName(7) As String
                Dim TotalQty As Double

                Fee(0) = TxtBrokerageFee.EditValue
                Fee(1) = TxtClearingFee.EditValue
                Fee(2) = TxtStampDuty.EditValue
                Fee(3) = TxtOtherFee.EditValue
                Fee(4) = TxtVAT.EditValue
                Fee(5) = TxtFVAT.EditValue
                Fee(6) = TxtFSalesTax.EditValue
                Fee(7) = TxtFTranLevy.EditValue

                ColumnName(0) = "BrokerageFee"
                ColumnName(1) = "ClearingFee"
                ColumnName(2) = "StampDuty"
                ColumnName(3) = "OtherFee"
                ColumnName(4) = "VAT"
                ColumnName(5) = "VATF"
                ColumnName(6) = "SalesTax"
                ColumnName(7) = "TransactionLevy"

                If DT.Rows.Count > 0 Then

                    'Get Total Qty
                    TotalQty = DT.Compute("Sum(Quantity)", "")

                    If TotalQty > 0 Then

                        ' Sorting the view by descending quantity makes DefaultView(0) the row
                        ' with the largest quantity, and that row absorbs the rounding remainder.
                        DT.DefaultView.Sort = "Quantity DESC"

                        For j As Integer = 0 To 7

                            ' Fees the user left unchanged are skipped, so those columns keep
                            ' whatever values the table already held.
                            If EditChecker(j) = True Then

                                'Calculation of each Fee 
                                For k As Integer = 0 To (DT.Rows.Count - 1)
                                    DT(k)(ColumnName(j) & "") = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound((Fee(j) * DT(k)("Quantity")) / TotalQty, DT(k)("SettCurrency"))
                                Next

                                ' Rounding each share can leave the column total off from the
                                ' entered fee. Example: a fee of 10 over three rows of quantity 1,
                                ' if the currency rounds to two decimals, gives 3.33 each, summing
                                ' to 9.99. The missing 0.01 is added to the largest row, making it
                                ' 3.34, so the column totals exactly 10.
                                DT.DefaultView(0)(ColumnName(j) & "") += (Fee(j) - DT.Compute("Sum(" & ColumnName(j) & ")", ""))

                            End If

                        Next

                    End If

                    ' Reaching this line means the table had rows and any flagged columns were
                    ' rewritten.
                    GetDT = True

                End If

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            GetDT = False
        End Try

    End Function

    Private Sub ThisForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Rewrites the box text with four decimals and digit grouping and without a leading zero.
    ''' Example: 1234.5 becomes 1,234.5000 and 0.5 becomes .5000.
    ''' </summary>
    Private Sub ControlEditValueChanged(sender As Object, e As EventArgs) Handles TxtBrokerageFee.EditValueChanged, TxtClearingFee.EditValueChanged, TxtStampDuty.EditValueChanged, _
        TxtOtherFee.EditValueChanged, TxtFVAT.EditValueChanged, TxtFSalesTax.EditValueChanged, TxtFTranLevy.EditValueChanged, TxtVAT.EditValueChanged

        Try
            sender.text = FormatNumber(sender.Text, 4, TriState.False, , True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
