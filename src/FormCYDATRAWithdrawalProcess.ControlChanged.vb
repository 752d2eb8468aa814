' Handles two edits on the withdrawal form. Changing the settlement currency writes one shared
' rate into the counter, bank and client rate editors, then reloads grid 3. The select-all check
' box copies its state into the Select column of every capital row.
Imports System.Drawing.Drawing2D
Imports DevExpress.Docs
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports FendarenControls
Imports ObreRo.FendarenDataInterfaces.Core
Imports Microsoft.ApplicationBlocks.ExceptionManagement
Imports System.Drawing
Imports System.Security.AccessControl
Imports Newtonsoft
Imports System.Windows.Forms.AxHost
Imports Newtonsoft.Json
Imports FendarenServiceRef

Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control Changed"
    Private Sub cmbSettCurr_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSettCurr.EditValueChanged
        ' The rate lookup runs only when both currencies are set. Otherwise, as in the outer Else,
        ' all three rates fall back to 1.
        If cmbPayCurr.EditValue <> "" AndAlso cmbSettCurr.EditValue <> "" Then
            If cmbPayCurr.EditValue = cmbSettCurr.EditValue Then
                ceCounterRate.EditValue = 1
                ceBankRate.EditValue = 1
                ceClientRate.EditValue = 1
            Else
                ' Gets the latest available rate from the settlement currency to the payment
                ' currency, with price source 1, and writes it to all three editors.
                Dim sngExchRate As Double = FendarenServices.SDFRateRefService.GetLastAvailableExchgRateByCurrPriceSource(cmbSettCurr.EditValue, cmbPayCurr.EditValue, 1)
                ' A zero result is replaced by 1, giving a neutral rate instead of a zero rate.
                If sngExchRate = 0 Then sngExchRate = 1
                ceCounterRate.EditValue = sngExchRate
                ceBankRate.EditValue = sngExchRate
                ceClientRate.EditValue = sngExchRate
            End If
        Else
            ceCounterRate.EditValue = 1
            ceBankRate.EditValue = 1
            ceClientRate.EditValue = 1
        End If
        ' Runs after the rates are written, whichever branch was taken.
        LoadGrid(3)
    End Sub
    Private Sub ceSelectGF_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectGF.CheckedChanged
        ' Every row's Select flag is overwritten, so choices made row by row are lost on each
        ' toggle.
        If dtCapital.Rows.Count > 0 Then
            If ceSelectGF.Checked = False Then
                For countDT = 0 To dtCapital.Rows.Count - 1
                    dtCapital(countDT)("Select") = False
                Next
            Else
                For countDT = 0 To dtCapital.Rows.Count - 1
                    dtCapital(countDT)("Select") = True
                Next
            End If
        End If
    End Sub

#End Region

End Class
