' Saves an income adjustment for one existing transaction through the transaction service, either
' as a single replacement or as a split into two new transactions. ReplaceTran is the entry point:
' an empty lblSplit sends it to UpdateTran, and any other text sends it to SplitTran. Both helpers
' load the original row with GetTranByEventID, pick the cycle date, read and round the amounts
' from the form's text boxes, and pass them to the service. They depend on the form's controls and
' on the c_Holding and c_SCGrossProceed fields, so those must be filled before a save. FieldEnable
' puts the screen into the editing layout.
Option Explicit On
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports FendarenCommonLib.ExceptionManagement
Imports FendarenServiceRef

Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Switches the form into edit mode: the transaction grid, GroupControl1 and the fund and stock
    ''' combos are locked so the chosen transaction can't change, and the GroupControl2 inputs and
    ''' chkAccDate are opened.
    ''' </summary>
    Private Sub FieldEnable()

        btnSaveSett.Text = MYLanguage.Btn_Save
        chkAccDate.Enabled = True

        gcTranList.Enabled = False
        GroupControl1.Enabled = False
        GroupControl2.Enabled = True

        cmbFundCode.Enabled = False
        cmbStockCode.Enabled = False

        btnClear.Enabled = False

        ' Copies c_dCummFV into f_dCummFV, so editing starts from that cumulative value.
        f_dCummFV = c_dCummFV

        fShwMode(2)
    End Sub

    ''' <summary>
    ''' Returns True once the service reports the new transaction ID or IDs and the user has been
    ''' told. It returns False when UpdateTran or SplitTran fails, and then InitScr is not called.
    ''' </summary>
    Private Function ReplaceTran(ByVal v_sTrnID As String) As Boolean
        Try
            Dim l_sSplitTrnID As String = ""
            Dim l_sSplitTrnID2 As String = ""
            Dim l_sTrnCode As String = ""
            ReplaceTran = False
            ' Split mode depends only on whether lblSplit holds any text; the same test picks the
            ' message below.
            If lblSplit.Text = "" Then
                If UpdateTran(v_sTrnID, l_sSplitTrnID, l_sTrnCode) = False Then
                    ReplaceTran = False
                    Exit Function
                End If
            Else
                If SplitTran(v_sTrnID, l_sSplitTrnID, l_sSplitTrnID2) = False Then
                    ReplaceTran = False
                    Exit Function
                End If
            End If

            If lblSplit.Text = "" Then
                MsgBox(MYLanguage.Str_TransactionAdjusted & l_sSplitTrnID)
                ReplaceTran = True
            Else
                MsgBox(MYLanguage.Str_TransactionSplit & vbNewLine & vbTab & l_sSplitTrnID & vbNewLine & vbTab & l_sSplitTrnID2)
                ReplaceTran = True
            End If
            ' Resets the screen only on the success paths, because the failure branches exit
            ' before this line.
            InitScr()
        Catch ex As Exception
            ReplaceTran = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends one adjusted version of v_sTrnID to IncomeAdjUpdateTran and returns the new ID through
    ''' r_sNTrnID. It does not assign r_sTrnCode.
    ''' </summary>
    Private Function UpdateTran(ByVal v_sTrnID As String, ByRef r_sNTrnID As String, ByRef r_sTrnCode As String) As Boolean
        Try
            UpdateTran = False

            Dim l_iCloseCycle As Integer
            Dim l_dtCycleDate As DateTime
            Dim l_bACoue As Boolean

            Dim l_dSCGrossProceed As Double, l_dSCNetProceed As Double, l_dSCTaxGrossProceed As Double, l_dSCTaxExempGrossProceed As Double
            Dim l_dSCOtherCharges As Double, l_dSCTaxAmount As Double, l_dSCIncPur As Double, l_dFCNetProceed As Double
            Dim l_dFCTaxGrossProceed As Double, l_dFCTaxExempGrossProceed As Double, l_dFCOtherCharges As Double, l_dFCTaxAmount As Double
            Dim l_dFCIncPur As Double, l_dCummFV As Double, l_dBCummCost As Double, l_dTBuyCapital As Double

            Dim l_BoTransaction As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            Dim l_BoTrans As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            l_BoTransaction = FendarenServices.RadarPortFolioService.GetTranByEventID(v_sTrnID)

            ' If no row has this event ID, an error box is shown and nothing is sent.
            If l_BoTransaction.Rows.Count > 0 Then
                With l_BoTransaction(0)
                    ' Unchecked, the cycle date is the business date for the close cycle of the
                    ' row's fund and stock. Checked, it is the date the user picked in dtpAccDate.
                    If chkAccDate.Checked = False Then
                        l_iCloseCycle = FendarenServices.UtilityService.GetCloseCycle(!qFundCode, !qStockCode)
                        l_dtCycleDate = FendarenServices.UtilityService.GetBoBizDate(l_iCloseCycle, 0)
                        l_bACoue = True
                    ElseIf chkAccDate.Checked = True Then
                        Dim sAccFC As String = !qFundCode
                        l_dtCycleDate = dtpAccDate.DateTime.Date
                        l_bACoue = False
                    End If

                    ' CDec throws on blank or non-numeric text. The Catch then handles it, and the
                    ' function returns False unless the policy rethrows.
                    l_dSCGrossProceed = Math.Round(CDec(txtSCGrossProceed.Text), 2)
                    l_dSCNetProceed = Math.Round(CDec(txtSCNetProceed.Text), 2)
                    l_dSCTaxGrossProceed = Math.Round(CDec(txtSCTaxGrossProceed.Text), 2)
                    l_dSCTaxExempGrossProceed = Math.Round(CDec(txtSCTaxExempGrossProceed.Text), 2)
                    l_dSCOtherCharges = Math.Round(CDec(txtSCOtherCharges.Text), 2)
                    l_dSCTaxAmount = Math.Round(CDec(txtSCTaxAmount.Text), 2)
                    l_dSCIncPur = Math.Round(CDec(txtSCIncPur.Text), 2)
                    ' When the exchange-rate box equals 1, the foreign-currency net proceed is
                    ' sent as zero, whatever txtFCNetProceed holds.
                    l_dFCNetProceed = IIf(txtExchangeRate.Text = 1, 0, Math.Round(CDec(txtFCNetProceed.Text), 2))
                    l_dFCTaxGrossProceed = Math.Round(CDec(txtFCTaxGrossProceed.Text), 2)
                    l_dFCTaxExempGrossProceed = Math.Round(CDec(txtFCTaxExempGrossProceed.Text), 2)
                    l_dFCOtherCharges = Math.Round(CDec(txtFCOtherCharges.Text), 2)
                    l_dFCTaxAmount = Math.Round(CDec(txtFCTaxAmount.Text), 2)
                    l_dFCIncPur = Math.Round(CDec(txtFCIncPur.Text), 2)
                    ' Cumulative value is kept to four decimal places here, while the money
                    ' amounts use two.
                    l_dCummFV = Math.Round(CDec(txtCummFV.Text), 4)
                    l_dTBuyCapital = Math.Round(!TranBuyCapital, 2)

                    ' The zero check avoids dividing by c_Holding. Otherwise cost scales with the
                    ' new cumulative value: CummCost 1000, txtCummFV 250 and c_Holding 1000 give
                    ' 1000 × 0.25 = 250.00.
                    If c_Holding = 0 Then
                        l_dBCummCost = Math.Round(0, 2)
                    Else
                        l_dBCummCost = Math.Round(!CummCost * (txtCummFV.Text / c_Holding), 2)
                    End If

                End With

                r_sNTrnID = FendarenServices.TransactionService.IncomeAdjUpdateTran(v_sTrnID, l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dTBuyCapital, l_dBCummCost, txtRemarks.Text, chkAccDate.Checked, l_dtCycleDate, dtpRevDate.DateTime.Date)
                ' The service signals failure with an empty ID.
                If r_sNTrnID = "" Then
                    UpdateTran = False
                Else
                    UpdateTran = True
                End If
            Else
                MessageBox.Show("Unable to Locate Transaction ID : " & v_sTrnID, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UpdateTran = False
                Exit Function
            End If

        Catch ex As Exception
            ' UpdateTran was set to False at the start, so an exception the policy does not
            ' rethrow ends as False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the split to IncomeAdjSplitTran and expects back two new IDs, which it returns in
    ''' r_sNTrnID1 and r_sNTrnID2.
    ''' </summary>
    Private Function SplitTran(ByVal v_sTrnID As String, ByRef r_sNTrnID1 As String, ByRef r_sNTrnID2 As String) As Boolean
        Try
            SplitTran = False

            Dim l_iCloseCycle As Integer
            Dim l_dtCycleDate As DateTime
            Dim l_bACoue As Boolean = False

            ' The split share is the entered SC gross proceed against the original
            ' c_SCGrossProceed, using the absolute value of the entered figure only. For example,
            ' -400 against 1000 gives 0.4.
            Dim l_dSplitPercen As Double = Math.Abs(CDec(txtSCGrossProceed.Text)) / c_SCGrossProceed
            Dim l_dSCGrossProceed As Double, l_dSCNetProceed As Double, l_dSCTaxGrossProceed As Double, l_dSCTaxExempGrossProceed As Double
            Dim l_dSCOtherCharges As Double, l_dSCTaxAmount As Double, l_dSCIncPur As Double, l_dFCNetProceed As Double
            Dim l_dFCTaxGrossProceed As Double, l_dFCTaxExempGrossProceed As Double, l_dFCOtherCharges As Double, l_dFCTaxAmount As Double
            Dim l_dFCIncPur As Double, l_dCummFV As Double, l_dBCummCost As Double, l_dTBuyCapital As Double

            Dim l_BoTransaction As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            l_BoTransaction = FendarenServices.RadarPortFolioService.GetTranByEventID(v_sTrnID)

            If l_BoTransaction.Rows.Count > 0 Then
                Dim l_sResult As String
                With l_BoTransaction.Rows(0)
                    If chkAccDate.Checked = False Then
                        l_iCloseCycle = FendarenServices.UtilityService.GetCloseCycle(!qFundCode, !qStockCode)
                        l_dtCycleDate = FendarenServices.UtilityService.GetBoBizDate(l_iCloseCycle, 0)
                    ElseIf chkAccDate.Checked = True Then
                        Dim sAccFC As String = !qFundCode
                        l_dtCycleDate = dtpAccDate.DateTime.Date
                    End If

                    l_dSCGrossProceed = Math.Round(CDec(txtSCGrossProceed.Text), 2)
                    l_dSCNetProceed = Math.Round(CDec(txtSCNetProceed.Text), 2)
                    l_dSCTaxGrossProceed = Math.Round(CDec(txtSCTaxGrossProceed.Text), 2)
                    l_dSCTaxExempGrossProceed = Math.Round(CDec(txtSCTaxExempGrossProceed.Text), 2)
                    l_dSCOtherCharges = Math.Round(CDec(txtSCOtherCharges.Text), 2)
                    l_dSCTaxAmount = Math.Round(CDec(txtSCTaxAmount.Text), 2)
                    l_dSCIncPur = Math.Round(CDec(txtSCIncPur.Text), 2)
                    l_dFCNetProceed = IIf((txtExchangeRate.Text = 1), 0, Math.Round(CDec(txtFCNetProceed.Text), 2))
                    l_dFCTaxGrossProceed = Math.Round(CDec(txtFCTaxGrossProceed.Text), 2)
                    l_dFCTaxExempGrossProceed = Math.Round(CDec(txtFCTaxExempGrossProceed.Text), 2)
                    l_dFCOtherCharges = Math.Round(CDec(txtFCOtherCharges.Text), 2)
                    l_dFCTaxAmount = Math.Round(CDec(txtFCTaxAmount.Text), 2)
                    l_dFCIncPur = Math.Round(CDec(txtFCIncPur.Text), 2)
                    ' Unlike UpdateTran, cumulative value is rounded to two decimal places here.
                    l_dCummFV = Math.Round(CDec(txtCummFV.Text), 2)
                    l_dTBuyCapital = Math.Round(!TranBuyCapital, 2)
                    ' Cost carried by the split follows the share from above: CummCost 1000 × 0.4
                    ' = 400.00. It does not use c_Holding.
                    l_dBCummCost = Math.Round((l_BoTransaction(0).CummCost * l_dSplitPercen), 2)


                End With

                l_sResult = FendarenServices.TransactionService.IncomeAdjSplitTran(v_sTrnID, l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dTBuyCapital, l_dBCummCost, txtRemarks.Text, chkAccDate.Checked, l_dtCycleDate, dtpRevDate.DateTime.Date)
                If l_sResult = "" Then
                    r_sNTrnID1 = ""
                    r_sNTrnID2 = ""
                    SplitTran = False
                Else
                    ' The result must be exactly two non-empty IDs separated by a comma. "T1,T2"
                    ' succeeds, while "T1," or "T1,T2,T3" clears both outputs and returns False.
                    Dim res() As String = l_sResult.Split(New Char() {","c})
                    If res.Count = 2 Then
                        If res(0) = "" Or res(1) = "" Then
                            r_sNTrnID1 = ""
                            r_sNTrnID2 = ""
                            SplitTran = False
                            Exit Function
                        End If
                        r_sNTrnID1 = res(0)
                        r_sNTrnID2 = res(1)
                        SplitTran = True
                    Else
                        r_sNTrnID1 = ""
                        r_sNTrnID2 = ""
                        SplitTran = False
                    End If
                End If
            Else
                MessageBox.Show("Unable to Locate Transaction ID : " & v_sTrnID, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                SplitTran = False
                Exit Function
            End If
        Catch ex As Exception
            ' As in UpdateTran, a handled exception that is not rethrown leaves SplitTran False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
