' Drives the edit-and-save cycle of an income adjustment. Focusing a grid row loads that
' transaction onto the screen. The Edit/Save button first unlocks the fields; on save it checks
' that the amounts net to zero for the product type, compares them with the stored transaction and
' replaces it. The auto-adjust checkbox and split button lock or unlock the amount boxes, pairing
' LightBlue with Enabled and LightYellow with disabled, and they lock zero-valued boxes while
' lblSplit has text. State shared across handlers includes btnSaveSett's caption, lblSplit.Text
' and class fields such as c_dExchgRate and c_dCummFV.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo

Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fetches the stored transaction by ID and returns True when any compared screen value differs
    ''' from its column. FC boxes map to the Tran* columns and SC boxes to the fee columns, e.g.
    ''' txtSCTaxGrossProceed to BrokerageFee. When the service returns no row, the function reaches
    ''' End Function and yields Boolean's default False, so the save path reports the values as
    ''' unchanged.
    ''' </summary>
    Private Function ChkTrnEditData(ByVal v_sTrnID As String) As Boolean
        Dim lo_dt As New BoAAAPositionTrnDataTable
        'Return whether the rec is updated since last refresh
        lo_dt = FendarenServices.RadarPortFolioService.GetTranByEventID(v_sTrnID)

        If lo_dt.Rows.Count > 0 Then
            With lo_dt.Rows(0)
                ' Every operand is evaluated because Or does not short-circuit, so any box holding
                ' empty or non-numeric text makes CDbl throw. TranProceed is compared with 0, not
                ' txtFCNetProceed, when ExchgRateSF is 1: with rate 1 and a stored TranProceed of
                ' 0, any FC net value counts as unchanged.
                If .Item("TranIncome") <> CDbl(txtFCTaxGrossProceed.Text) Or
                                            .Item("TranGains") <> CDbl(txtFCTaxExempGrossProceed.Text) Or
                                            .Item("TranAmortAccre") <> CDbl(txtFCOtherCharges.Text) Or
                                            .Item("TranExpenses") <> CDbl(txtFCTaxAmount.Text) Or
                                            .Item("TranProceed") <> IIf(.Item("ExchgRateSF") = 1, 0, CDbl(txtFCNetProceed.Text)) Or
                                            .Item("TranBuyCapital") <> CDbl(txtFCIncPur.Text) Or
                                            .Item("SCGrossProceed") <> CDbl(txtSCGrossProceed.Text) Or
                                            .Item("SCNetProceed") <> CDbl(txtSCNetProceed.Text) Or
                                            .Item("BrokerageFee") <> CDbl(txtSCTaxGrossProceed.Text) Or
                                            .Item("ClearingFee") <> CDbl(txtSCTaxExempGrossProceed.Text) Or
                                            .Item("StampDuty") <> CDbl(txtSCOtherCharges.Text) Or
                                            .Item("OtherFee") <> CDbl(txtSCTaxAmount.Text) Or
                                            .Item("VAT") <> CDbl(txtSCIncPur.Text) Or
                 .Item("CummFV") <> CDbl(txtCummFV.Text) Or .Item("Remarks") <> txtRemarks.Text Then
                    Return True
                Else
                    Return False
                End If
            End With
        End If
    End Function

    ''' <summary>
    ''' Locks each of the three dividend boxes that is currently editable (LightBlue) but holds
    ''' zero. For example, txtGrossDividend LightBlue with "0" becomes LightYellow and disabled.
    ''' Boxes already LightYellow stay as they are even when non-zero. And does not short-circuit,
    ''' so CDbl runs on each box's text whatever its colour.
    ''' </summary>
    Private Sub CheckValue()
        If txtGrossDividend.BackColor = Color.LightBlue _
        And CDbl(txtGrossDividend.Text) = 0 Then
            txtGrossDividend.BackColor = Color.LightYellow
            txtGrossDividend.Enabled = False
        End If
        If txtTaxExemp.BackColor = Color.LightBlue _
        And CDbl(txtTaxExemp.Text) = 0 Then
            txtTaxExemp.BackColor = Color.LightYellow
            txtTaxExemp.Enabled = False
        End If

        If txtDividendTax.BackColor = Color.LightBlue _
        And CDbl(txtDividendTax.Text) = 0 Then
            txtDividendTax.BackColor = Color.LightYellow
            txtDividendTax.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Recomputes lock states only while the checkbox is enabled. PutBacktheValue(1) runs first, so
    ''' every zero test below reads whatever values it leaves in the boxes.
    ''' </summary>
    Private Sub chkAutoAdjust_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoAdjust.CheckedChanged
        If chkAutoAdjust.Enabled Then

            Call PutBacktheValue(1)
            ' Auto-adjust on locks all six FC amount boxes. SC boxes are left in their current
            ' state here.
            If chkAutoAdjust.Checked = True Then
                txtFCNetProceed.BackColor = Color.LightYellow
                txtFCTaxGrossProceed.BackColor = Color.LightYellow
                txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                txtFCOtherCharges.BackColor = Color.LightYellow
                txtFCTaxAmount.BackColor = Color.LightYellow
                txtFCIncPur.BackColor = Color.LightYellow

                txtFCNetProceed.Enabled = False
                txtFCTaxGrossProceed.Enabled = False
                txtFCTaxExempGrossProceed.Enabled = False
                txtFCOtherCharges.Enabled = False
                txtFCTaxAmount.Enabled = False
                txtFCIncPur.Enabled = False

            Else
                ' For BND, only boxes holding a non-zero value are unlocked, and zero boxes keep
                ' their previous state. This branch never touches txtSCTaxGrossProceed,
                ' txtSCTaxExempGrossProceed or txtSCIncPur.
                If CmbProductType.Text = "BND" Then
                    If CDbl(txtSCOtherCharges.Text) <> 0 Then
                        txtSCOtherCharges.BackColor = Color.LightBlue
                        txtSCOtherCharges.Enabled = True
                    End If
                    If CDbl(txtSCTaxAmount.Text) <> 0 Then
                        txtSCTaxAmount.BackColor = Color.LightBlue
                        txtSCTaxAmount.Enabled = True
                    End If
                    If CDbl(txtFCNetProceed.Text) <> 0 Then
                        txtFCNetProceed.BackColor = Color.LightBlue
                        txtFCNetProceed.Enabled = True
                    End If
                    If CDbl(txtFCTaxGrossProceed.Text) <> 0 Then
                        txtFCTaxGrossProceed.BackColor = Color.LightBlue
                        txtFCTaxGrossProceed.Enabled = True
                    End If
                    If CDbl(txtFCTaxExempGrossProceed.Text) <> 0 Then
                        txtFCTaxExempGrossProceed.BackColor = Color.LightBlue
                        txtFCTaxExempGrossProceed.Enabled = True
                    End If
                    If CDbl(txtFCOtherCharges.Text) <> 0 Then
                        txtFCOtherCharges.BackColor = Color.LightBlue
                        txtFCOtherCharges.Enabled = True
                    End If
                    If CDbl(txtFCTaxAmount.Text) <> 0 Then
                        txtFCTaxAmount.BackColor = Color.LightBlue
                        txtFCTaxAmount.Enabled = True
                    End If
                    If CDbl(txtFCIncPur.Text) <> 0 Then
                        txtFCIncPur.BackColor = Color.LightBlue
                        txtFCIncPur.Enabled = True
                    End If
                Else
                    ' For every other product type, all five SC and six FC boxes are unlocked, and
                    ' then FC net proceed alone is relocked if it is zero.
                    txtSCOtherCharges.BackColor = Color.LightBlue
                    txtSCOtherCharges.Enabled = True
                    txtFCOtherCharges.BackColor = Color.LightBlue
                    txtFCOtherCharges.Enabled = True
                    txtSCTaxAmount.BackColor = Color.LightBlue
                    txtSCTaxAmount.Enabled = True
                    txtFCTaxAmount.BackColor = Color.LightBlue
                    txtFCTaxAmount.Enabled = True
                    txtFCNetProceed.BackColor = Color.LightBlue
                    txtFCNetProceed.Enabled = True
                    txtSCTaxGrossProceed.BackColor = Color.LightBlue
                    txtSCTaxGrossProceed.Enabled = True
                    txtFCTaxGrossProceed.BackColor = Color.LightBlue
                    txtFCTaxGrossProceed.Enabled = True
                    txtSCTaxExempGrossProceed.BackColor = Color.LightBlue
                    txtSCTaxExempGrossProceed.Enabled = True
                    txtFCTaxExempGrossProceed.BackColor = Color.LightBlue
                    txtFCTaxExempGrossProceed.Enabled = True
                    txtSCIncPur.BackColor = Color.LightBlue
                    txtSCIncPur.Enabled = True
                    txtFCIncPur.BackColor = Color.LightBlue
                    txtFCIncPur.Enabled = True
                    If CDbl(txtFCNetProceed.Text) = 0 Then
                        txtFCNetProceed.BackColor = Color.LightYellow
                        txtFCNetProceed.Enabled = False
                    End If
                End If
            End If

            ' With a split in progress, any of these eleven boxes holding zero is locked,
            ' overriding unlocks made above. E.g. a BND box unlocked at non-zero stays open, but a
            ' zero SC tax amount becomes LightYellow.
            If lblSplit.Text <> "" Then
                If CDbl(txtSCTaxGrossProceed.Text) = 0 Then
                    txtSCTaxGrossProceed.BackColor = Color.LightYellow
                    txtSCTaxGrossProceed.Enabled = False
                End If
                If CDbl(txtSCTaxExempGrossProceed.Text) = 0 Then
                    txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                    txtSCTaxExempGrossProceed.Enabled = False
                End If
                If CDbl(txtSCOtherCharges.Text) = 0 Then
                    txtSCOtherCharges.BackColor = Color.LightYellow
                    txtSCOtherCharges.Enabled = False
                End If
                If CDbl(txtSCTaxAmount.Text) = 0 Then
                    txtSCTaxAmount.BackColor = Color.LightYellow
                    txtSCTaxAmount.Enabled = False
                End If
                If CDbl(txtSCIncPur.Text) = 0 Then
                    txtSCIncPur.BackColor = Color.LightYellow
                    txtSCIncPur.Enabled = False
                End If
                If CDbl(txtFCNetProceed.Text) = 0 Then
                    txtFCNetProceed.BackColor = Color.LightYellow
                    txtFCNetProceed.Enabled = False
                End If
                If CDbl(txtFCTaxGrossProceed.Text) = 0 Then
                    txtFCTaxGrossProceed.BackColor = Color.LightYellow
                    txtFCTaxGrossProceed.Enabled = False
                End If
                If CDbl(txtFCTaxExempGrossProceed.Text) = 0 Then
                    txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                    txtFCTaxExempGrossProceed.Enabled = False
                End If
                If CDbl(txtFCOtherCharges.Text) = 0 Then
                    txtFCOtherCharges.BackColor = Color.LightYellow
                    txtFCOtherCharges.Enabled = False
                End If
                If CDbl(txtFCTaxAmount.Text) = 0 Then
                    txtFCTaxAmount.BackColor = Color.LightYellow
                    txtFCTaxAmount.Enabled = False
                End If
                If CDbl(txtFCIncPur.Text) = 0 Then
                    txtFCIncPur.BackColor = Color.LightYellow
                    txtFCIncPur.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both date pickers follow the checkbox together, so neither date can be edited without the
    ''' other.
    ''' </summary>
    Private Sub chkAccDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAccDate.CheckedChanged

        If chkAccDate.Checked = False Then
            dtpAccDate.Enabled = False
            dtpRevDate.Enabled = False
        ElseIf chkAccDate.Checked = True Then
            dtpAccDate.Enabled = True
            dtpRevDate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Restores values through PutBacktheValue(1), then calls fShwMode with 2 when lblSplit has
    ''' text and 3 otherwise. It then copies c_dCummFV into f_dCummFV and zeroes
    ''' c_dSplTaxGrossProceed.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        Call PutBacktheValue(1)

        If lblSplit.Text <> "" Then
            fShwMode(2)
        Else
            fShwMode(3)
        End If

        f_dCummFV = c_dCummFV

        c_dSplTaxGrossProceed = 0

        ' lblSplit.Text is read again after fShwMode has run, and this block follows that second
        ' reading.
        If lblSplit.Text <> "" Then
            '<Split tax gross proceed when change mode>**Start
            If txtSCTaxGrossProceed.Text <> "" Then
                If CDbl(txtSCTaxGrossProceed.Text) = 0 Then
                    txtSCTaxGrossProceed.Enabled = False
                    txtSCTaxGrossProceed.BackColor = Color.LightYellow
                End If
            End If
            '<Split tax gross proceed when change mode>**End

            If txtSCTaxExempGrossProceed.Text <> "" Then
                If CDbl(txtSCTaxExempGrossProceed.Text) = 0 Then
                    txtSCTaxExempGrossProceed.Enabled = False
                    txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' A single button with two phases, chosen by its caption. With the Btn_Edit caption it
    ''' validates the focused row and then calls SavingtheValue followed by FieldEnable. With the
    ''' Btn_Save caption it validates the netting and replaces the transaction. Exceptions go
    ''' through the presentation policy.
    ''' </summary>
    Private Sub btnSaveSett_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveSett.Click

        Try
            If btnSaveSett.Text = MYLanguage.Btn_Edit Then

                ' SBL rows need only a non-zero SCNetProceed. Other product types need both
                ' SCGrossProceed and SCNetProceed to be non-zero. E.g. an EQT row with
                ' SCGrossProceed 0 shows the cannot-edit message, and editing does not begin.
                If CmbProductType.Text = "SBL" And GridView1.GetFocusedRowCellValue("SCNetProceed") <> 0 Then
                    SavingtheValue()
                    FieldEnable()
                ElseIf CmbProductType.Text = "SBL" Then
                    MsgBox(MYLanguage.Str_CannotEditCozAmountZero)
                ElseIf GridView1.GetFocusedRowCellValue("SCGrossProceed") = 0 Or GridView1.GetFocusedRowCellValue("SCNetProceed") = 0 Then
                    MsgBox(MYLanguage.Str_CannotEditCozAmountZero)
                Else
                    SavingtheValue()
                    FieldEnable()
                End If

            ElseIf btnSaveSett.Text = MYLanguage.Btn_Save Then
                ' txtDiff must be exactly 0 before any per-product check runs. Any other value
                ' skips straight to the "Different not equal to 0" message.
                If CDbl(txtDiff.Text) = 0 Then

                    Select Case CmbProductType.Text

                        Case "BND"
                            ' BND requires the FC boxes, SC net proceed and the three class totals
                            ' to sum to zero at two decimals. E.g. FC net 100 and FC tax gross
                            ' -100, with all else 0, gives 0 and passes, while a leftover 0.004
                            ' rounds to 0 and also passes.
                            If Math.Round((CDbl(txtFCNetProceed.Text) + CDbl(txtFCTaxGrossProceed.Text) + CDbl(txtFCTaxExempGrossProceed.Text) +
                                           CDbl(txtFCOtherCharges.Text) + CDbl(txtFCTaxAmount.Text) + CDbl(txtSCNetProceed.Text) +
                                           CDbl(txtFCIncPur.Text) + dTranAmortAccre + dTranSCControl + dTranEspenses), 2) <> 0 Then
                                MessageBox.Show("All values not in NET.", "Error", MessageBoxButtons.OK)
                                Exit Sub
                            End If

                        Case "EQT"
                            ' For EQT with no split, a rate other than 1 also rejects FC and SC
                            ' net proceeds that match to two decimals. E.g. rate 3.5 with both at
                            ' 100 is refused, because converted amounts are expected to differ.
                            If lblSplit.Text = "" Then
                                If Math.Round(CDbl(txtDiff.Text), 2) <> 0 Then
                                    MessageBox.Show("All values not in NET.", "Error", MessageBoxButtons.OK)
                                    Exit Sub
                                ElseIf c_dExchgRate <> 1 Then
                                    If Math.Round((CDbl(txtFCNetProceed.Text) - CDbl(txtSCNetProceed.Text)), 2) = 0 Then
                                        MessageBox.Show("SCNetProceed cannot equal to FCNetProceed since ExchangeRate not equal to 1.", "Error", MessageBoxButtons.OK)
                                        Exit Sub
                                    End If
                                End If
                            Else
                                If Math.Round(CDbl(txtDiff.Text), 2) <> 0 Then
                                    MessageBox.Show("All values not in NET.", "Error", MessageBoxButtons.OK)
                                    Exit Sub
                                End If
                            End If

                        Case "SBL"
                            ' SBL nets on SC values only: net + other charges − tax − tax-exempt
                            ' must be 0. E.g. 1000 + 0 − 100 − 900 = 0 passes.
                            If Math.Round(CDbl(txtSCNetProceed.Text) + CDbl(txtSCOtherCharges.Text) - CDbl(txtSCTaxAmount.Text) - CDbl(txtSCTaxExempGrossProceed.Text), 2) <> 0 Then
                                MessageBox.Show("All values not in NET.", "Error", MessageBoxButtons.OK)
                                Exit Sub
                            End If

                    End Select

                    ' With no selected grid row the save does nothing and shows no message.
                    If GridView1.SelectedRowsCount > 0 Then
                        ' Unchanged values produce a critical message. Changed values are saved
                        ' only after a Yes confirmation and a successful ReplaceTran, which
                        ' reloads the grid and re-enables the header selectors.
                        If ChkTrnEditData(txtTranID.Text) = True Then
                            If MessageBox.Show("Are you sure to edit the related record?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                                If ReplaceTran(txtTranID.Text) = True Then
                                    LoadUnReverseTrnIntoGrid()
                                    GroupControl1.Enabled = True
                                    CmbProductType.Enabled = True
                                    dtpTranDate.Enabled = True
                                    cmbFundCode.Enabled = True
                                    cmbStockCode.Enabled = True
                                    btnClear.Enabled = True
                                Else
                                    MsgBox(MYLanguage.Str_UnableSave)
                                End If
                            End If
                        Else
                            'Value Not Changed, kindly please amend the value before save. To change account date, please use reversal process.
                            MsgBox("Value Not Changed, kindly please amend the value before save. To change account date, please use reversal process.", MsgBoxStyle.Critical, "Income Adjustment Save")
                        End If
                    End If
                Else
                    MsgBox("Different not equal to 0. Please edit again.")
                End If
            End If
        Catch ex As Exception
            ' HandleException decides whether to rethrow. Only a True result propagates the
            ' exception; otherwise the handler ends quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancelSett_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelSett.Click
        ' Both Text and EditValue of the fund and stock lookups are cleared before InitScr runs.
        ' Afterwards the selectors are re-enabled and Clear is disabled.
        cmbFundCode.Text = "" : cmbFundCode.EditValue = "" : cmbStockCode.Text = "" : cmbStockCode.EditValue = "" : InitScr()
        cmbFundCode.Enabled = True
        cmbStockCode.Enabled = True
        btnClear.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads details for the newly focused row handle, but only once the grid is bound. Focus
    ''' changes raised while DataSource is Nothing are ignored.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView
        gv = sender
        If gcTranList.DataSource IsNot Nothing Then GetTranDetails(gv.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Fills the product-type lookup from the service, then opens its popup. Columns are cleared
    ''' first so repeated calls do not stack duplicates. An empty result leaves the lookup unchanged
    ''' and shows no popup.
    ''' </summary>
    Private Sub LoadcmbProductType(ByVal v_sProductType As String, ByVal v_sTop As String)
        Try
            Dim dt As RS_SDFSystem.dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable
            dt = FendarenServices.SDFSystemService.GetProductTypeLookUp(v_sProductType, v_sTop)

            If dt.Rows.Count > 0 Then
                'Clear Data
                CmbProductType.Properties.Columns.Clear()
                'Define Columns.
                CmbProductType.Properties.Columns.Add(New LookUpColumnInfo("qProductType", 150, MYLanguage.Col_ProductType))
                CmbProductType.Properties.Columns.Add(New LookUpColumnInfo("ProductTypeDesc", 250, MYLanguage.Col_Description))
                'Binding Datasource to combo box.
                CmbProductType.Properties.DisplayMember = "qProductType"
                ' DisplayMember is the product code and ValueMember the description.
                ' CmbProductType.Text therefore shows the code, such as "BND", "EQT" or "SBL",
                ' which the other handlers compare against, while EditValue holds the description.
                CmbProductType.Properties.ValueMember = "ProductTypeDesc"
                CmbProductType.Properties.DataSource = dt
                CmbProductType.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
