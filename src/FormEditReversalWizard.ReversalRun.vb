' Runs the wizard's reversal step and keeps the Step 2 controls consistent. btnRun_Click walks
' every row of the status grid's table and reverses each transaction through the portfolio
' service. When sSelection starts with "E", each row is then rolled and re-entered as a back-dated
' bond transaction. When it starts with "R", the earliest trade date is collected instead, and one
' roll runs after the loop. The remaining handlers block trade dates before dtRollCheckDate and
' chain the enabled state of chkSettOnly and cmbOptions to the chosen action.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef
Imports FendarenControls.ControlsEnum

Partial Public Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Reversal actions"
#Region "Step2 Reverse"
    ' RUN check roll.

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        Dim MyTblX As DataTable
        Dim psUnitFaceVal As Double
        Dim RevFxDate As Date
        Try

            MyTblX = gcStatus.DataSource
            psUnitFaceVal = 0.0
            ' AllowBack is cleared inside the loop, so back navigation is blocked only when at
            ' least one row exists.
            For i = 0 To MyTblX.Rows.Count - 1
                PgStatus.AllowBack = False
                Dim rxrow As DataRow = MyTblX(i)
                ' The reversal runs before any roll or re-entry of the same row. The row's status
                ' becomes Processed only after this call returns.
                Call FendarenServices.RadarPortFolioService.TranReverse(MyTblX(i)("qEventTrxID"), MyTblX(i)("RevDate"), Nothing)
                gvStatus.SetRowCellValue(i, "Status", GridStatus.Processed)
                ' For example, an AccrInt of 1200 and an ExchgRateSF of 0.5 give 600, which is
                ' passed to BndBackDatedTran.
                psUnitFaceVal = MyTblX(i)("AccrInt") * MyTblX(i)("ExchgRateSF")
                If sSelection.StartsWith("E") Then

                    ' When MasterBuyID is empty, the row's own qEventTrxID is used as the key for
                    ' both the roll and the back-dated entry.
                    FendarenServices.ProcessingService.RollBondService(MyTblX(i)("RevDate"), "", MyTblX(i)("qFundCode"), MyTblX(i)("qStockCode"),
                                                                      IIf(MyTblX(i)("MasterBuyID").ToString = "", MyTblX(i)("qEventTrxID"), MyTblX(i)("MasterBuyID")).ToString, True)

                    ' Re-enters the transaction from the row's stored values and tags it with the
                    ' note "Edited by wizard".
                    FendarenServices.ProcessingService.BndBackDatedTran(MyTblX(i)("qFundCode"), MyTblX(i)("qStockCode"),
                                                                    IIf(MyTblX(i)("MasterBuyID").ToString = "", MyTblX(i)("qEventTrxID"), MyTblX(i)("MasterBuyID")).ToString, MyTblX(i)("CostSC"),
                                                                    MyTblX(i)("SCNetProceed"), MyTblX(i)("UnitFaceValue"), psUnitFaceVal,
                                                                    MyTblX(i)("qTrnCode"), MyTblX(i)("TradeDate"), MyTblX(i)("ValueDate"),
                                                                    MyTblX(i)("RevDate"), MyTblX(i)("TranYTM"), MyTblX(i)("qCPCode"), MyTblX(i)("TranPrice"), MyTblX(i)("CrossTrade"),
                                                                    MyTblX(i)("qTranMethod"), "Edited by wizard", MyTblX(i)("LCD"), MyTblX(i)("NCD"), MyTblX(i)("ExchgRateSF"),
                                                                    MyTblX(i)("ParcelID"),
                                                                    MyTblX(i)("WSPrice"), MyTblX(i)("WSYTM"), MyTblX(i)("WSProfit"),
                                                                    MyTblX(i)("WSSettledValue"), MyTblX(i)("VAT"), "",
                                                                    MyTblX(i)("MaturityDate"), MyTblX(i)("qInvType"))

                ElseIf i = 0 Then
                    ' The first row seeds RevFxDate, and later rows only replace it with an
                    ' earlier TradeDate. For example, trade dates of 5 Mar, 2 Mar and 9 Mar leave
                    ' 2 Mar.
                    RevFxDate = MyTblX(i)("TradeDate")
                ElseIf Date.Compare(RevFxDate, MyTblX(i)("TradeDate")) > 0 Then
                    RevFxDate = MyTblX(i)("TradeDate")
                End If
                ' This line is reached only if the service calls did not throw. An exception
                ' leaves the loop with the current row still at Processed.
                gvStatus.SetRowCellValue(i, "Status", GridStatus.Completed)
            Next
            ' The row-count test keeps MyTblX(0) from being read on an empty table. The single
            ' roll uses the first row's fund, stock and key.
            If sSelection.StartsWith("R") And MyTblX.Rows.Count > 0 Then

                FendarenServices.ProcessingService.RollBondService(RevFxDate, "", MyTblX(0)("qFundCode"), MyTblX(0)("qStockCode"),
                                                                  IIf(MyTblX(0)("MasterBuyID").ToString = "", MyTblX(0)("qEventTrxID"), MyTblX(0)("MasterBuyID")).ToString,
                                                                  False)
            End If
            MessageBox.Show(MYLanguage.Str_ProcessDone & "!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The button is disabled only after a successful run. After an exception it stays
            ' enabled.
            btnRun.Enabled = False
        Catch ex As Exception
            ' The exception is rethrown only when the policy handler asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#End Region


#Region "Controls"


    Private Sub dtpTradeDate_Validating(sender As Object, e As CancelEventArgs) Handles dtpTradeDate.Validating
        Try
            ' Cancelling validation keeps focus on the date editor until the date is on or after
            ' dtRollCheckDate.
            If dtpTradeDate.DateTime < dtRollCheckDate Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_EditDisallowedCosRollCheckDT,
                       MsgBoxStyle.Critical, MYLanguage.Str_ActionDeny)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStep2Action_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStep2Action.SelectedIndexChanged
        Try
            ' Only the second action enables chkSettOnly. Any other action unchecks it, which also
            ' re-enables cmbOptions through chkSettOnly_CheckedChanged.
            If CType(sender, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = 1 Then
                chkSettOnly.Enabled = True
            Else
                chkSettOnly.Checked = False ' reset
                chkSettOnly.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkSettOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkSettOnly.CheckedChanged
        Try
            ' Checking the box forces cmbOptions to its first entry and locks it there.
            If sender.Checked = True Then
                cmbOptions.SelectedIndex = 0
                cmbOptions.Enabled = False
            Else
                cmbOptions.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region


End Class
