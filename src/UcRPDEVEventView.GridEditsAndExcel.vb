' Keeps the grid's backing DataTable DT in step with cell edits and supplies Excel export,
' wait-form and dialog helpers. A changed cell copies its value to every DT row that shares the
' edited row's key and PeriodNo. For some columns the handler also recomputes derived amounts such
' as residual cash, units and cost to date. ShowWaitForm and SetWaitFormText drive the
' splash-screen manager, and the text setter works through SplashScreenManager.Default, so a wait
' form should already be open. Every handler passes exceptions to the "PresentationPolicy"
' exception policy, which decides whether to rethrow.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Win
Imports FendarenServiceRef

Partial Public Class UcRPDEVEventView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub gvDEVEvtMngt_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles _
    gvDEVEvtMngt.CellValueChanged
        Try
            Dim rowHandle As Integer = e.RowHandle
            Dim grdView As DevExpress.XtraGrid.Views.Grid.GridView = CType(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView), _
            DevExpress.XtraGrid.Views.Grid.GridView)
            Dim PeriodNo As Integer = grdView.GetRowCellValue(rowHandle, "PeriodNo")
            ' Selection is copied to every DT row with the same qMasterID and PeriodNo, so rows of
            ' one master entry in one period are selected or cleared together.
            If e.Column.FieldName = "SelectRow" Then
                Dim Value As Boolean = CType(e.Value, Boolean)
                Dim qMasterID As Object = grdView.GetRowCellValue(rowHandle, "qMasterID")
                For Each row As DataRow In DT.Rows
                    If row("qMasterID") = qMasterID And row("PeriodNo") = PeriodNo Then
                        row("SelectRow") = Value
                    End If
                Next
            End If
            If e.Column.FieldName = "KIFractionalPrice" Then
                Dim ParcelID As Object = grdView.GetRowCellValue(rowHandle, "ParcelID")
                For Each row As DataRow In DT.Rows
                    If row("ParcelID") = ParcelID And row("PeriodNo") = PeriodNo Then
                        row("KIFractionalPrice") = e.Value
                        ' Residual cash is price times fractional unit divided by the
                        ' stock-to-underlying rate, rounded in the stock currency; for example,
                        ' price 10, fractional unit 0.4 and rate 2 give 2 before rounding.
                        row("KIResidualCash") = FendarenServices.UtilityService.CurrencyRound((e.Value * row("KIFractionalUnit")) / row("ExRateSCUC"), CStr(row("StockCurrency")))
                    End If
                Next
            End If
            If e.Column.FieldName = "ExRateSCUC" Then
                Dim ParcelID As Object = grdView.GetRowCellValue(rowHandle, "ParcelID")
                For Each row As DataRow In DT.Rows
                    If row("ParcelID") = ParcelID And row("PeriodNo") = PeriodNo Then
                        row("ExRateSCUC") = e.Value
                        ' Only knock-in rows are recomputed, because their unit count depends on
                        ' the exchange rate.
                        If row("KnockInStatus") = "Knock-In" Then
                            ' A strike of 0 yields 0 rather than dividing by zero; for example,
                            ' CostSC 1000, rate 1.5 and strike 300 give 5 units.
                            row("UL_Unit") = IIf(row("StrikePrice") = 0, 0, (row("CostSC") * row("ExRateSCUC")) / row("StrikePrice"))
                            ' Rounding uses the row's own decimal count and rounding option, and
                            ' the rounded count becomes the units to date.
                            row("UL_UnitRnd") = FendarenServices.UtilityService.CustomRound(row("UL_Unit"), CInt(row("iContractRndDecimal")), CInt(row("iContractRndOption")))
                            row("NoOfUnitToDate") = row("UL_UnitRnd")
                            row("CostToDate") = FendarenServices.UtilityService.CurrencyRound(row("NoOfUnitToDate") * row("StrikePrice"), CStr(row("StockCurrency")))
                            ' The fractional unit is whatever rounding removed, so 5.3 rounded to
                            ' 5 leaves 0.3, which then feeds the residual cash.
                            row("KIFractionalUnit") = row("UL_Unit") - row("NoOfUnitToDate")
                            row("KIResidualCash") = FendarenServices.UtilityService.CurrencyRound((row("KIFractionalUnit") * row("KIFractionalPrice")) / row("ExRateSCUC"), CStr(row("StockCurrency")))
                        End If
                    End If
                Next
            End If
            If e.Column.FieldName = "NoOfUnitToDate" Then
                ' This branch updates only the edited row, mapping the grid handle to its
                ' data-source index and using that index directly on DT.
                Dim rowIndex As Integer = grdView.GetDataSourceRowIndex(rowHandle)
                Dim row As DataRow = DT(rowIndex)
                row("CostToDate") = FendarenServices.UtilityService.CurrencyRound(row("NoOfUnitToDate") * row("StrikePrice"), CStr(row("StockCurrency")))
            End If
        Catch ex As Exception
            ' Errors are rethrown only when the policy returns True; otherwise they are swallowed
            ' and the edit stays as far as it got.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvDEVEvtMngt_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gvDEVEvtMngt.ShowingEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' AccruedInterestSC and SelectRow can be edited only on rows whose MasterRow is 1, and
            ' cancelling stops the editor from opening.
            If ((view.FocusedColumn.FieldName = "AccruedInterestSC" Or _
                view.FocusedColumn.FieldName = "SelectRow") And view.GetRowCellValue(view.FocusedRowHandle, "MasterRow") <> 1) Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            Dim nFile As New SaveFileDialog
            nFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            nFile.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is exported.
            If Not nFile.FileName = "" Then
                gcDEVEvtMngt.ExportToXls(nFile.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Any open wait form is closed first so that at most one is shown; passing False
                ' keeps CloseForm from raising an error when none is open.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended, so an empty description shows only that
            ' suffix.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSetUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUL.Click
        Try
            ' Using disposes the modal dialog once it closes.
            Using Proc As New FormDevEvtNUnderlyingSdf
                Proc.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
