' Settles selected cash placements from a grid and manages related grid and button events.
' Settlement goes through the portfolio service, and an income adjustment is posted through the
' cash service when a row has one. Rows flagged "New" can be deleted from a temporary working
' table, and editing and cell colour are controlled by the "New" and "Settled" flags. Several
' handlers only copy input into class fields for other members. Each handler passes exceptions to
' the "PresentationPolicy" exception policy and rethrows only when that policy returns True.
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraGrid
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_LimitEngine

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Walks every grid row but acts only on rows that are selected and not yet settled. Rows with
    ''' a non-zero TranIncomeAdj need a Yes/No confirmation, and their adjustment is posted only
    ''' after settlement succeeds. Rows with a zero adjustment are settled without a prompt. The
    ''' counts of settled rows and adjustments are reported after the loop.
    ''' </summary>
    Private Sub BtnSettlement_Click(sender As Object, e As System.EventArgs) Handles btnSettlement.Click
        Try
            With GridView1
                Dim TtlSettled As Integer = 0
                Dim bIsThereTrnToSettle As Boolean = False
                Dim TtlIntAdj As Integer = 0
                Dim bIsThereIntAdjTrn As Boolean = False
                For i As Integer = 0 To .RowCount - 1
                    If .GetRowCellValue(i, "Selection") = True AndAlso .GetRowCellValue(i, "Settled") = False Then
                        Dim TranIncomeAdj As Decimal
                        TranIncomeAdj = .GetRowCellValue(i, "TranIncomeAdj")
                        Dim DtlAmount As Double, placedDate As Date
                        ' Only element 0 is filled: a comma-joined header of event ID, amount, 0,
                        ' bank account and the "CSH" type.
                        Dim arrHdr(1) As String
                        placedDate = .GetRowCellValue(i, "DatePlaced")
                        If TranIncomeAdj <> 0 Then
                            ' Math.Abs makes the amount grow whatever the adjustment's sign, e.g.
                            ' face value 1000 with an adjustment of -25 gives 1025.
                            DtlAmount = CDec(.GetRowCellValue(i, "UnitFaceValue") + Math.Abs(TranIncomeAdj))
                            arrHdr(0) = .GetRowCellValue(i, "qEventTrxID") & "," & DtlAmount & "," & 0 & "," & .GetRowCellValue(i, "qBankAccNo") & "," & "CSH"
                            ' Answering No leaves the row unchanged and still selected, so a later
                            ' click prompts again.
                            If MsgBox(strMsgConfirmSettle & .GetRowCellValue(i, "qEventTrxID") & ", " & "Amount : " & DtlAmount.ToString("N"), MsgBoxStyle.YesNo, strMsgHdrSettlementConfirmation) = MsgBoxResult.Yes Then
                                If FendarenServices.RadarPortFolioService.UpdateSettlementTrnbyTrnID(arrHdr, False, placedDate, "DDT", "", "") Then
                                    ' The adjustment is sent with its sign reversed (25 becomes
                                    ' -25), along with the same face-plus-absolute amount. A
                                    ' failed adjustment does not stop the row from being counted
                                    ' and marked as settled below.
                                    If FendarenServices.RadarCashService.UpdatePostionTrnTranIncomeByEventID(.GetRowCellValue(i, "qEventTrxID"), .GetRowCellValue(i, "TranIncomeAdj") * -1, .GetRowCellValue(i, "UnitFaceValue") + Math.Abs(.GetRowCellValue(i, "TranIncomeAdj")), SecurityManager.CurrentUser.U_ID) Then
                                        TtlIntAdj = TtlIntAdj + 1
                                        bIsThereIntAdjTrn = True
                                    Else
                                        bIsThereIntAdjTrn = False
                                    End If
                                    TtlSettled = TtlSettled + 1
                                    bIsThereTrnToSettle = True
                                    ' Setting Settled and clearing Selection keeps this row out of
                                    ' the loop's filter on later clicks. It also greys and locks
                                    ' the TranIncomeAdj cell through RowCellStyle and
                                    ' ShowingEditor.
                                    .SetRowCellValue(i, "Settled", True)
                                    .SetRowCellValue(i, "Selection", False)
                                Else
                                    bIsThereTrnToSettle = False
                                    .SetRowCellValue(i, "Settled", False)
                                End If
                            End If
                        Else
                            '.Settled=true -> .Settled is calculated from UpdateSettlementTrnbyTrnID function. a trigger flag to screen out.

                            DtlAmount = CDec(.GetRowCellValue(i, "UnitFaceValue") + Math.Abs(.GetRowCellValue(i, "TranIncome")))
                            ' On this path the amount uses TranIncome instead of the adjustment,
                            ' e.g. face value 1000 with TranIncome -40 gives 1040.
                            arrHdr(0) = .GetRowCellValue(i, "qEventTrxID") & "," & DtlAmount & "," & 0 & "," & .GetRowCellValue(i, "qBankAccNo") & "," & "CSH"
                            If FendarenServices.RadarPortFolioService.UpdateSettlementTrnbyTrnID(arrHdr, False, placedDate, "DDT", "", "") Then
                                TtlSettled = TtlSettled + 1
                                bIsThereTrnToSettle = True
                                .SetRowCellValue(i, "Settled", True)
                                .SetRowCellValue(i, "Selection", False)
                            Else
                                bIsThereTrnToSettle = False
                                .SetRowCellValue(i, "Settled", False)
                            End If
                        End If
                    End If
                Next

                ' A message appears only when the count is above zero, so a run where every call
                ' fails shows nothing.
                If TtlSettled > 0 Then
                    MsgBox(strMsgTotal & TtlSettled & strMsgSettledSuccessful)
                End If

                If TtlIntAdj > 0 Then
                    MsgBox(strMsgTotal & TtlIntAdj & strMsgInterestAdjustSuccessful)
                End If

            End With
        Catch ex As Exception
            ' A True result rethrows with Throw alone, which keeps the original stack trace.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub UcRCBoCashPlacement_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
        Try

            ' Delete works only on rows flagged New. The matching temporary working rows are
            ' fetched by TempTranID and marked deleted, then the table is sent back through
            ' UpdateFoTempWorkingTrn, and only then are the grid rows removed.
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "New") = True Then
                If e.KeyCode = Keys.Delete Then
                    If MsgBox(strMsgConfirmDeletePlacement, MsgBoxStyle.YesNo, strConfirmDelete) = MsgBoxResult.Yes Then
                        Dim dtFoTempWorkingTrn As DsProRskMo.FoTempWorkingTrnDataTable
                        dtFoTempWorkingTrn = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByTempTrnID(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "TempTranID").ToString)
                        For j As Integer = 0 To dtFoTempWorkingTrn.Rows.Count - 1
                            ' Delete only marks each fetched row. The removal is carried out when
                            ' the whole table is passed to UpdateFoTempWorkingTrn.
                            dtFoTempWorkingTrn(j).Delete()
                        Next
                        FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtFoTempWorkingTrn)
                        GridView1.DeleteSelectedRows()
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            Dim View As GridView
            View = CType(sender, GridView)
            ' Greys the adjustment cell of settled rows, matching the edit lock applied in
            ' ShowingEditor.
            If e.Column.FieldName = "TranIncomeAdj" Then
                If View.GetRowCellValue(e.RowHandle, "Settled") = True Then
                    e.Appearance.BackColor = Color.Gray
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

   
    Private Sub GridView1_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView1.ShowingEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            ' The order matters: qFundCode is blocked for every row and then unblocked for New
            ' rows. Swapping these two checks would block the column everywhere.
            If view.FocusedColumn.FieldName = "qFundCode" Then
                e.Cancel = True
            End If
            ' And does not short-circuit, so the New value is read even when another column has
            ' focus.
            If view.FocusedColumn.FieldName = "qFundCode" And view.GetRowCellValue(view.FocusedRowHandle, "New") = True Then
                e.Cancel = False
            End If
            ' Settled rows keep their adjustment read-only, because the settlement loop no longer
            ' looks at them.
            If view.FocusedColumn.FieldName = "TranIncomeAdj" And view.GetRowCellValue(view.FocusedRowHandle, "Settled") = True Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles GridView1.CustomRowFilter
        Try
            Dim DataTable1 As DataView = CType(CType(sender, GridView).DataSource, DataView)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

  
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' Clearing the data source first makes NewPlacementBinding start from an unbound grid.
            grdCshTrn.DataSource = Nothing
            NewPlacementBinding()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnInject_Click(sender As Object, e As EventArgs) Handles btnInject.Click
        Try
            ' Stores the balance text before DRAVARELBalance runs. RefreshData then redraws the
            ' grid so changed row values appear.
            BalanceOption = txtBalance.Text
            DRAVARELBalance()
            GridView1.RefreshData()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkInclude_CheckedChanged(sender As Object, e As EventArgs) Handles chkInclude.CheckedChanged
        Try
            ' Only records the checkbox state in bIncludeInterest; nothing is recalculated here.
            bIncludeInterest = chkInclude.Checked
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            UpdateCashAvailable()
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtBank_EditValueChanged(sender As Object, e As EventArgs) Handles txtBank.EditValueChanged
        Try
            ' Upper-cases the bank text as it is typed, so BalanceBank always holds the upper-case
            ' form.
            BalanceBank = txtBank.Text.ToUpper
        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnBreachDetail_Click(sender As Object, e As EventArgs) Handles btnBreachDetail.Click
        Try

            Dim dtFromGrid As New DataTable
            Dim dtResult As New DataTable

            ' With no data source, dtResult stays a new empty table and the dialog still opens
            ' with it.
            If Not IsNothing(grdCshTrn.DataSource) Then

                ' The grid table is converted under the name "Data" before being sent. The
                ' service's reply is converted under "Result".
                dtFromGrid = ConvertTableSerialization("Data", CType(grdCshTrn.DataSource, DataTable))
                dtResult = ConvertTableSerialization("Result", FendarenServices.LimitEngineService.GetBreachDetails_DataTable(dtFromGrid, "", "", "", 0, "CSH"))
            End If

            Dim FrmBrechDetails As New FormBreachDetails

            ' The same "CSH" type sent to the breach query is passed to the dialog, along with the
            ' empty filters and zero.
            FrmBrechDetails.SetDataTable(dtResult, "CSH", "", "", "", 0)
            FrmBrechDetails.ShowDialog()

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

  
End Class
