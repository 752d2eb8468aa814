' Works out a fund's NAV and the exchange rate from settlement currency to payment currency for a
' withdrawal, and passes an enquiry batch to a separate withdrawal dialog. Changing the type, the
' notification date, the settlement currency or the payment currency clears the labels, resets
' LastNav to 0 and LastExchgRate to 1, and zeroes and locks the amount before FillNAVExchgRate
' rebuilds them. FillNAVExchgRate totals end balances from the account-movement service and stores
' the results in LastNav and LastExchgRate, which other parts of the class share. Within these
' methods, the amount box is re-enabled only in the type-index-1 branch.
Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The reset runs before each recompute, so a stale LastNav cannot survive when
    ''' FillNAVExchgRate only clears the labels. The other three change handlers repeat the same
    ''' sequence.
    ''' </summary>
    Private Sub rgType_EditValueChanged(sender As Object, e As EventArgs) Handles rgType.EditValueChanged
        lcNAV.Text = ""
        LastNav = 0
        lcExchgRate.Text = ""
        LastExchgRate = 1
        txtAmount.EditValue = 0
        txtAmount.Enabled = False
        FillNAVExchgRate()
    End Sub
    Private Sub dtpNotificationDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpNotificationDate.EditValueChanged
        lcNAV.Text = ""
        LastNav = 0
        lcExchgRate.Text = ""
        LastExchgRate = 1
        txtAmount.EditValue = 0
        txtAmount.Enabled = False
        FillNAVExchgRate()
    End Sub
    ''' <summary>
    ''' At type index 1, it hides and clears both flags and computes NAV and rate only if fund,
    ''' settlement currency and payment currency are all chosen. Any other index restores the flags
    ''' and locks the settlement currency to the fund's currency, or to the global setting when no
    ''' fund is chosen.
    ''' </summary>
    Public Sub FillNAVExchgRate()
        If rgType.SelectedIndex = 1 Then
            ceWithdrawalFlag.Visible = False
            ceWithdrawalFlag.Checked = False
            ceInactive.Checked = False
            ceInactive.Visible = False
            txtAmount.Enabled = True

            If cmbFundCode.Text <> "" AndAlso cmbSettCurr.Text <> "" AndAlso cmbPayCurr.Text <> "" Then
                Dim TotalNav As Double = 0
                ' The business date is passed as both the start and the end, and the fund code as
                ' both bounds, so the query covers one day and one fund.
                Dim BusDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(dtpNotificationDate.DateTime, 0)
                Dim Dt As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.sp_AccountMovementDataTable
                Dt = FendarenServiceRef.FendarenServices.RadarPortFolioService.AccountMovement(BusDate, BusDate, cmbFundCode.Text, cmbFundCode.Text, g_CurrentCompanyID)

                For Each Dr As DataRow In Dt.Rows

                    ' Only the last six characters of the GL code are kept. For a code ending in
                    ' 510020 the group is 510020, and its first digit picks the rule below.
                    Dim strGLGroup As String = Dr("GLCode").ToString.Remove(0, Dr("GLCode").ToString.Length - 6)
                    If dtCompanyID = "IP" Then


                        ' For company ID "IP", every row whose group starts with 1, 2, 3 or 5 is
                        ' added, whatever its currency.
                        If strGLGroup.StartsWith("2") Or strGLGroup.StartsWith("3") Or strGLGroup.StartsWith("5") Or strGLGroup.StartsWith("1") Then
                            TotalNav += Dr("EndBal")
                        End If

                    Else
                        If strGLGroup.StartsWith("5") Then
                            ' Otherwise, a group-5 row counts only if the first three characters
                            ' of its second dash-separated segment equal the settlement currency.
                            If Dr("GLCode").ToString.Split("-")(1).Substring(0, 3) = cmbSettCurr.Text Then
                                TotalNav += Dr("EndBal")
                            End If
                        End If

                        ' Codes containing 000-299000 end in 299000, so they never also pass the
                        ' group-5 test and are not counted twice. They must also match the
                        ' settlement currency.
                        If Dr("GLCode").ToString.Contains("000-299000") Then

                            If Dr("GLCode").ToString.Split("-")(1).Substring(0, 3) = cmbSettCurr.Text Then
                                TotalNav += Dr("EndBal")
                            End If
                        End If
                    End If
                Next

                lcNAV.Text = "NAV (" & cmbSettCurr.Text & ") : " & TotalNav.ToString
                LastNav = TotalNav

                ' Equal currencies need no lookup. LastExchgRate keeps the 1 set by the change
                ' handlers.
                If cmbSettCurr.Text = cmbPayCurr.Text Then
                    lcExchgRate.Text = "Rate (" & cmbSettCurr.Text & "/" & cmbPayCurr.Text & ") : 1.0000"
                Else
                    Dim FXSource As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                    ' With no FX source the amount stays locked and the rate keeps its reset
                    ' value, so no amount can be entered without a rate.
                    If FXSource = "" Then
                        lcExchgRate.Text = ""
                        txtAmount.Enabled = False
                        MessageBox.Show("No FX source is configured for the selected fund.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The FX source read from the fund setup is converted with CInt and passed
                        ' as the last argument of the rate lookup.
                        LastExchgRate = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(dtpNotificationDate.DateTime, 0), cmbSettCurr.Text, cmbPayCurr.Text, 1, "F",
                                                                                             3, "", "", CInt(FXSource))
                        lcExchgRate.Text = "Rate (" & cmbSettCurr.Text & "/" & cmbPayCurr.Text & ") : " & LastExchgRate.ToString
                    End If
                End If
            Else
                lcNAV.Text = ""
                lcExchgRate.Text = ""

            End If
            cmbSettCurr.Enabled = True
        Else
            ceWithdrawalFlag.Visible = True
            ceWithdrawalFlag.Checked = True
            ceInactive.Checked = False
            ceInactive.Visible = True
            lcNAV.Text = ""
            lcExchgRate.Text = ""

            Dim curr As String
            If cmbFundCode.Text = "" Then
                curr = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalCurrency", "")
            Else
                curr = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qfundcode", cmbFundCode.Text, "")
            End If
            cmbSettCurr.SetMyValue(curr)
            cmbSettCurr.Enabled = False

        End If
    End Sub
    Private Sub cmbPayCurr_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPayCurr.EditValueChanged
        lcNAV.Text = ""
        LastNav = 0
        lcExchgRate.Text = ""
        LastExchgRate = 1
        txtAmount.EditValue = 0
        txtAmount.Enabled = False
        FillNAVExchgRate()
    End Sub
    Private Sub cmbSettCurr_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSettCurr.EditValueChanged
        lcNAV.Text = ""
        LastNav = 0
        lcExchgRate.Text = ""
        LastExchgRate = 1
        txtAmount.EditValue = 0
        txtAmount.Enabled = False
        FillNAVExchgRate()
    End Sub

    ''' <summary>
    ''' A batch must be chosen first. The withdrawal dialog then opens modally in mode 3 for that
    ''' batch, and afterwards the batch is cleared, the capital grid is emptied and the process-date
    ''' view replaces the select view.
    ''' </summary>
    Private Sub btnUploadFinalResult_Click(sender As Object, e As EventArgs) Handles btnUploadFinalResult.Click
        If cmbEnquiryBatch.Text = "" Then
            MessageBox.Show("Please select Batch ID before process withdrawal.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dim OBj As New FormCYDATRAWithdrawalProcess(cmbEnquiryBatch.Text, 3, "")
            Me.Cursor = Cursors.WaitCursor
            OBj.ShowDialog()
            OBj.Dispose()
            Me.Cursor = Cursors.Default
            cmbEnquiryBatch.SetMyValue("")
            gcCapital.DataSource = Nothing
            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4
        End If
    End Sub
End Class
