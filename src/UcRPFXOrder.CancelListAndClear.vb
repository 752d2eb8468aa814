' Handles the Cancel, List and Clear buttons of the FX order control. Cancel asks for
' confirmation, may ask once for a last done price, then walks every grid row: it fetches the
' stored order by qCurTrnID, stamps it, cancels any linked instruction, may email the
' representative, and saves it. List opens a picker dialog, loads the chosen order into the grid
' and enables Cancel. Clear empties the grid and calls Init. Each handler passes errors to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy returns True.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Event"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim dr As RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow
        Dim mRow As Integer
        Dim dLastDonePrice As Double
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelTran, MYLanguage.Stt_StockCancellation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                dr = PlacementDT.NewFoCurOrderTrnRow

                dLastDonePrice = 0
                ' The price is asked for once and applied to every row; it stays 0 when bWSFlag is
                ' False.
                If bWSFlag = True Then
                    Dim frm As New FormInstructionLastDonePrice
                    frm.ProductType = "FX"
                    frm.ShowDialog()
                    dLastDonePrice = frm.Get_Result
                End If

                ' With an empty grid the loop does nothing, yet the success message and Init still
                ' run. An exception partway through ends the loop after earlier rows have already
                ' been passed to UpdateFoCurOrdTrn.
                For mRow = 0 To GridView1.RowCount - 1
                    With GridView1
                        PlacementDT = New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
                        ' PlacementDT is replaced on each pass. Item(0) expects the lookup by
                        ' qCurTrnID to return at least one row.
                        PlacementDT = FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(.GetRowCellValue(mRow, "qCurTrnID"))
                        dr = PlacementDT.Item(0)
                        ' Each cancelled row gets status "C", blank error and email fields, and a
                        ' key-in stamp from the service clock and the current user.
                        dr.Uploaded = "C"
                        dr.ErrDesc = ""
                        dr.Remarks = .GetRowCellValue(mRow, "Remarks")
                        dr.qRepresentativeID = .GetRowCellValue(mRow, "qRepresentativeID")
                        dr.TreasuryDealer = txtTreasuryDealer.Text
                        dr.Email_Status = ""
                        dr.LastDonePrice = dLastDonePrice
                        dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID

                        ' Only rows with a non-empty instruction ID touch the instruction table.
                        ' That instruction is marked CANCELLED and saved before the order row
                        ' itself.
                        If .GetRowCellValue(mRow, "qInstructionID") <> "" Then
                            Dim dtInstruction As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
                            Dim drInstruction As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnRow
                            drInstruction = dtInstruction.NewFoAAAInstructionTrnRow()
                            dtInstruction = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(.GetRowCellValue(mRow, "qInstructionID"))
                            drInstruction = dtInstruction.Item(0)
                            drInstruction.Status = "CANCELLED"
                            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtInstruction)
                        End If


                        Dim strRepresentativeName As String
                        strRepresentativeName = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(mRow, "qRepresentativeID"), "")
                        ' No mail is sent when the name lookup returns empty or "0".
                        If strRepresentativeName <> "" And strRepresentativeName <> "0" Then
                            Dim strTitle As String
                            strTitle = strRepresentativeName & " - FX - Not Done"
                            ' The body is built from the order ID, the "C" status and the grid row
                            ' index. Email_Status is set to "Sent" once SendMail returns, so it is
                            ' stored by the update below.
                            SendMail(FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(mRow, "qRepresentativeID"), ""), strTitle, sHTMLEmailBody(dr.qCurTrnID, dr.Uploaded, mRow))
                            dr.Email_Status = "Sent"
                        End If

                        ' The whole fetched table is saved per row, carrying the stamp, remarks
                        ' and email status.
                        FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                    End With
                Next

                MessageBox.Show("Transaction Successfully Cancelled", MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Dim frm As FormCshFOCurOrder
        Try
            frm = New FormCshFOCurOrder
            frm.ShowDialog()

            ' An empty result means nothing was picked. Otherwise the screen is reset and the
            ' chosen order is loaded, filling the grid that Cancel walks.
            If frm.GetListingResult <> "" Then
                Init()
                LoadOrder(frm.GetListingResult)
                btnCancel.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            ' Clears the grid's bound rows before Init resets the rest of the screen.
            GridControl1.DataSource.Clear()

            Init()

            MessageBox.Show(strScreenCleared, hdrDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
