' Manages the event grid: it applies cell edits, controls which cells can be edited, colours rows,
' builds custom summaries and exports to Excel, and it also holds wait-form and date helpers for
' the user control. A cell edit is written into every row of DT that shares the edited row's key
' and period. Knock-in figures are then recomputed in those rows, and the view is refreshed. The
' SelectRow flag drives three things: the green highlight, which rows feed the summaries, and,
' together with MasterRow, which cells can be edited. All handlers except the summary calculation
' pass exceptions to the PresentationPolicy and rethrow only when it returns True.
Imports ObreRo.FormProcessing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid.Rows

Partial Public Class UcRPDEVEventMngt
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "User Control Events"

    ''' <summary>
    ''' The matching key depends on the edited column, so one edit can rewrite several rows of DT
    ''' for the same PeriodNo.
    ''' </summary>
    Private Sub gvDEVEvtMngt_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvDEVEvtMngt.CellValueChanged
        Try
            Dim iRow As Integer = e.RowHandle
            Dim iPeriod As Integer = gvDEVEvtMngt.GetRowCellValue(iRow, "PeriodNo")

            'Selected Events on Multiple Row
            If e.Column.FieldName = "SelectRow" Then
                Dim bSelected As Boolean = CBool(e.Value)
                ' Selection is matched on qMasterID and PeriodNo, so ticking one row ticks every
                ' row in that group for the period.
                Dim iqMasterId = gvDEVEvtMngt.GetRowCellValue(iRow, "qMasterID")
                For Each DR As DataRow In DT.Rows
                    If (DR("qMasterID") = iqMasterId) And (DR("PeriodNo") = iPeriod) Then
                        'update
                        DR("SelectRow") = bSelected
                    End If
                Next
            End If

            If e.Column.FieldName = "KIFractionalPrice" Then
                ' Price edits are matched on ParcelID and PeriodNo, not on qMasterID.
                Dim iParcel = gvDEVEvtMngt.GetRowCellValue(iRow, "ParcelID")

                For Each DR As DataRow In DT.Rows
                    If (DR("ParcelID") = iParcel) And (DR("PeriodNo") = iPeriod) Then
                        'update
                        DR("KIFractionalPrice") = e.Value
                        ' Residual cash is price times fractional unit divided by rate, rounded to the
                        ' stock currency. For example, 10 * 0.4 / 1.6 gives 2.5 before rounding.
                        DR("KIResidualCash") = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound((e.Value * DR("KIFractionalUnit")) / DR("ExRateSCUC"), _
                                                                                                  DR("StockCurrency"))
                    End If
                Next
            End If


            If e.Column.FieldName = "ExRateSCUC" Then
                Dim iParcel = gvDEVEvtMngt.GetRowCellValue(iRow, "ParcelID")

                For Each DR As DataRow In DT.Rows
                    If (DR("ParcelID") = iParcel) And (DR("PeriodNo") = iPeriod) Then
                        'update
                        DR("ExRateSCUC") = e.Value
                        ' Only knock-in rows get their units and costs rebuilt; other rows just
                        ' store the new rate. The steps must stay in this order, because each one
                        ' reads the column written just before it. For example, CostSC 1008, rate
                        ' 1.5 and strike 20 give UL_Unit 75.6. If CustomRound returns 75,
                        ' CostToDate is 1500 after currency rounding and KIFractionalUnit is 0.6.
                        If DR("KnockInStatus") = "Knock-In" Then
                            DR("UL_Unit") = IIf(DR("StrikePrice") = 0, 0, (DR("CostSC") * DR("ExRateSCUC")) / DR("StrikePrice"))
                            DR("UL_UnitRnd") = FendarenServiceRef.FendarenServices.UtilityService.CustomRound(DR("UL_Unit"), DR("iContractRndDecimal"), DR("iContractRndOption"))
                            ' When CustomRound returns NaN, the unrounded unit count is used
                            ' instead.
                            DR("NoOfUnitToDate") = IIf(Double.IsNaN(DR("UL_UnitRnd")), DR("UL_Unit"), DR("UL_UnitRnd"))
                            DR("CostToDate") = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(DR("NoOfUnitToDate") * DR("StrikePrice"), _
                                                                                                          DR("StockCurrency"))
                            DR("KIFractionalUnit") = DR("UL_Unit") - DR("NoOfUnitToDate")
                            ' Like the price branch, this branch divides by the rate.
                            DR("KIResidualCash") = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound((DR("KIFractionalUnit") * DR("KIFractionalPrice")) / DR("ExRateSCUC"), _
                                                                                                      DR("StockCurrency"))
                        End If
                    End If
                Next
            End If

            If e.Column.FieldName = "NoOfUnitToDate" Then
                ' Only the edited row changes here. The view's row handle is mapped to its
                ' data-source index, and that index is used to reach DT, so sorting or grouping in
                ' the view does not select the wrong row.
                Dim rowIndex As Integer = gvDEVEvtMngt.GetDataSourceRowIndex(iRow)
                Dim drRow As DataRow = DT(rowIndex)
                drRow("CostToDate") = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(drRow("NoOfUnitToDate") * drRow("StrikePrice"), drRow("StockCurrency"))
            End If

            ' Refreshes the view after DT rows were changed directly, so recomputed values in rows
            ' other than the edited one are shown.
            gvDEVEvtMngt.RefreshData()
        Catch ex As Exception
            ' The policy decides whether to rethrow; when it returns False, the error is absorbed
            ' and any row updates made before the failure remain.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Cancels editing of AccruedInterestSC and SelectRow unless the focused row has MasterRow
    ''' equal to 1, so those values can only be set on master rows.
    ''' </summary>
    Private Sub gvDEVEvtMngt_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gvDEVEvtMngt.ShowingEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If (view.FocusedColumn.FieldName = "AccruedInterestSC" OrElse view.FocusedColumn.FieldName = "SelectRow") And view.GetRowCellValue(view.FocusedRowHandle, "MasterRow") <> 1 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            Dim SaveFileDialog As New SaveFileDialog()
            SaveFileDialog.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            SaveFileDialog.ShowDialog()
            ' FileName stays empty when the dialog is cancelled, so nothing is exported.
            If SaveFileDialog.FileName <> "" Then
                gcDEVEvtMngt.ExportToXls(SaveFileDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvDEVEvtMngt_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles gvDEVEvtMngt.RowStyle
        Try
            ' Negative handles, such as group rows, are skipped, so SelectRow is read only from
            ' data rows.
            If e.RowHandle >= 0 Then
                If Convert.ToBoolean(gvDEVEvtMngt.GetRowCellValue(e.RowHandle, "SelectRow")) Then
                    e.Appearance.BackColor = Color.LightGreen
                    ' HighPriority lets this back colour override other appearance settings for
                    ' the row.
                    e.HighPriority = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds each column total from selected rows only, and for three columns only from selected
    ''' master rows. The total is reset at Start and increased once per row at Calculate.
    ''' </summary>
    Private Sub gvDEVEvtMngt_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles gvDEVEvtMngt.CustomSummaryCalculate
        Dim FieldName As String = ""
        If TypeOf e.Item Is DevExpress.XtraGrid.GridColumnSummaryItem Then
            FieldName = DirectCast(e.Item, DevExpress.XtraGrid.GridColumnSummaryItem).FieldName
        End If

        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
            ' Starts as a Decimal because every Calculate step adds Decimal values to it.
            e.TotalValue = 0D
        End If

        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            Dim row As DataRowView = TryCast(e.Row, DataRowView)
            If row IsNot Nothing Then
                ' For example, a selected master row with CostSC 100 and two selected detail rows
                ' with CostSC 100 give a CostSC total of 100. Any other column adds every selected
                ' row, so values 1, 2 and 3 give 6.
                If (FieldName = "AccruedInterestSC") OrElse (FieldName = "CostSC") OrElse (FieldName = "UnitFaceValue") Then
                    If row("SelectRow") = True AndAlso row("MasterRow") = 1 Then
                        e.TotalValue = Convert.ToDecimal(e.TotalValue) + Convert.ToDecimal(row(FieldName))
                    End If
                Else
                    If row("SelectRow") = True Then
                        e.TotalValue = Convert.ToDecimal(e.TotalValue) + Convert.ToDecimal(row(FieldName))
                    End If
                End If
            End If
        End If
    End Sub

#End Region

#Region "Private Subs/Functions"
    ''' <summary>
    ''' Pass True to show the processing wait form and False to close it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                ' shows a wait form over the associated control.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' Any open wait form was closed just before this, so repeated calls leave only one
                ' form showing.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                ' close wait form
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Call only while a form shown by ShowWaitForm(True) is open, because this writes through the
    ''' Default manager. " Please wait..." is always appended, so the default empty description
    ''' shows only that text, with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Private Sub UcRPDEVEventMngt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The flag is read only at load, so it must be set before the control loads; changing
            ' it later does not show the panel again.
            If bViewOnly = True Then
                PanelControl1.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged

        Try
            ' Every trade date change overwrites the accounting and settlement dates, so set those
            ' afterwards if they need to differ.
            dtpAccDate.EditValue = dtpTradeDate.EditValue
            dtpSettleDate.EditValue = dtpTradeDate.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
