' Marks placement rows in GridView1 from the breach records in BreachDT, works out each issuer
' group's share of total deposits against the global limit, and keeps the edit grid's lookups,
' date checks and summary boxes consistent. The breach and approval passes both match grid rows to
' BreachDT by transaction ID and write flags back into the grid cells. The global limit table
' combines service holdings with the selected rows of the grid's bound table. The selection
' handler keeps txtCount, txtIW and txtPlacement as running totals of the ticked rows.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports FendarenServiceRef
Imports DevExpress.Data.Mask
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenMultilingual
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports FendarenControls.Helper
Imports FendarenCommonLib.Utilities
Imports FendarenCommonLib.Models


Partial Public Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Compares every BreachDT record with every grid row, so the cost grows with both counts, and
    ''' sets Breach on each row whose qCshTrnID matches a record flagged as a breach.
    ''' </summary>
    Private Sub ManageBreach()

        For j As Integer = 0 To BreachDT.Rows.Count - 1
            For k As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(k, "qCshTrnID") = BreachDT(j).qEventTrxID And BreachDT(j).Breach = True Then
                    GridView1.SetRowCellValue(k, "Breach", True)
                    Continue For
                End If
            Next
        Next
    End Sub
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' Uses And rather than AndAlso, so both conditions are always evaluated.
        If BreachDT.Rows.Count > 0 And breachMode = True Then
            Dim OneFrm As New FrmCashBreachManagement(BreachDT, True)
        End If
    End Sub
    ''' <summary>
    ''' Sets Approved and copies Notes only for records that are approved and updated and whose
    ''' Total is above AvailableLimit, for example Total 120 with AvailableLimit 100.
    ''' </summary>
    Private Sub ManageApproved()

        For j As Integer = 0 To BreachDT.Rows.Count - 1
            For k As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(k, "qCshTrnID") = BreachDT(j).qEventTrxID And BreachDT(j).Approved = True And BreachDT(j).Total > BreachDT(j).AvailableLimit And BreachDT(j).Updated = True Then
                    GridView1.SetRowCellValue(k, "Approved", True)
                    GridView1.SetRowCellValue(k, "Notes", BreachDT(j).Notes)
                    Continue For
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' When the SourceBankAccNo lookup opens, its list is reloaded with the bank accounts whose
    ''' payment entity matches the focused row's fund, so each row offers its own fund's accounts.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        Dim view As GridView = CType(sender, GridView)

        If view.FocusedColumn.FieldName = "SourceBankAccNo" Then
            Dim editor As LookUpEdit = CType(view.ActiveEditor, LookUpEdit)
            Dim fundcode As String = CStr(view.GetRowCellValue(view.FocusedRowHandle, "qFundCode"))
            ' Single quotes in the fund code are doubled so the code stays one SQL literal, for
            ' example AB'C becomes AB''C.
            editor.Properties.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT aaAAABankAccountSdf.qBankAccNo, aaAAABankAccountSdf.qCPCode FROM aaAAABankAccountSdf INNER JOIN aaAAAFundSdf ON aaAAABankAccountSdf.PaymentEntity = aaAAAFundSdf.PaymentEntityLoc WHERE aaAAAFundSdf.qFundCode = '" & Replace(fundcode, "'", "''") & "' ")
        End If
    End Sub
    ''' <summary>
    ''' Returns one row per issuer group, keyed by qIssuerGrpCode, giving that group's deposits and
    ''' their fraction of all deposits.
    ''' </summary>
    Private Function GlobalLimit() As DataTable
        ' The placements as the grid holds them, with their selection (the grid binds a copy of dt).
        Dim dt As DataTable = GridControl1.DataSource
        Dim ConcenGlobalLimit As New RS_RadarCash.DsProCshBo.sp_GenGlobalLimitDataTable
        ConcenGlobalLimit = FendarenServices.RadarCashService.GetGlobalLimit(FendarenServices.UtilityService.GetBoBizDate(0, 0))
        ' Grand total is all holdings plus selected Total minus selected OldTotal. When no rows
        ' are selected, SUM returns DBNull, and IIf turns that into 0.
        Dim TotalDeposit As Double = ConcenGlobalLimit.Compute("SUM(TotalHoldingMVFC)", "") + IIf(IsDBNull(dt.Compute("SUM(Total)", "Selection=" & True)), 0.0, dt.Compute("SUM(Total)", "Selection=" & True)) - IIf(IsDBNull(dt.Compute("SUM(OldTotal)", "Selection=" & True)), 0.0, dt.Compute("SUM(OldTotal)", "Selection=" & True))
        Dim TempDt As New DataTable
        Dim dcKey As New DataColumn("qIssuerGrpCode", GetType(System.String))
        TempDt.Columns.Add(dcKey)
        TempDt.Columns.Add(New DataColumn("TotalDeposit", GetType(System.Double)))
        TempDt.Columns.Add(New DataColumn("GlobalLimit", GetType(System.Decimal)))
        TempDt.Constraints.Add("key", dcKey, True)

        For Each dr As RS_RadarCash.DsProCshBo.sp_GenGlobalLimitRow In ConcenGlobalLimit.Rows
            Dim newrow As DataRow = TempDt.NewRow
            newrow("qIssuerGrpCode") = dr.qIssuerGrpCode
            ' Group deposit is computed the same way, limited to the group. For example, with
            ' group holdings 200, one selected row of Total 150 and OldTotal 50, and all holdings
            ' 800, the group gets 300 and the grand total is 900.
            newrow("TotalDeposit") = ConcenGlobalLimit.Compute("SUM(TotalHoldingMVFC)", "qIssuerGrpCode='" & dr.qIssuerGrpCode & "'") + IIf(IsDBNull(dt.Compute("SUM(Total)", "qIssuerGrpCode='" & dr.qIssuerGrpCode & "' and Selection=" & True)), 0.0, dt.Compute("SUM(Total)", "qIssuerGrpCode='" & dr.qIssuerGrpCode & "' and Selection=" & True)) - IIf(IsDBNull(dt.Compute("SUM(OldTotal)", "qIssuerGrpCode='" & dr.qIssuerGrpCode & "' and Selection=" & True)), 0.0, dt.Compute("SUM(OldTotal)", "qIssuerGrpCode='" & dr.qIssuerGrpCode & "' and Selection=" & True))
            ' Continuing that example, 300 / 900 gives a share of about 0.333.
            newrow("GlobalLimit") = newrow("TotalDeposit") / TotalDeposit
            TempDt.Rows.Add(newrow)
        Next

        ' Adds groups that appear only in selected placements and not in the service holdings. The
        ' primary key makes Contains skip a group once its first row is added.
        For Each dr As DataRow In dt.Rows
            If dr("Selection") = True And Not TempDt.Rows.Contains(dr("qIssuerGrpCode")) Then
                Dim newrow As DataRow = TempDt.NewRow
                newrow("qIssuerGrpCode") = dr("qIssuerGrpCode")
                newrow("TotalDeposit") = dt.Compute("SUM(Total)", "qIssuerGrpCode='" + dr("qIssuerGrpCode") + "' and Selection=" & True & "") - dt.Compute("SUM(OldTotal)", "qIssuerGrpCode='" + dr("qIssuerGrpCode") + "' and Selection=" & True & "")
                newrow("GlobalLimit") = IIf(IsDBNull(newrow("TotalDeposit")), 0D, newrow("TotalDeposit")) / TotalDeposit
                TempDt.Rows.Add(newrow)
            End If
        Next
        Return TempDt
    End Function

    Private Sub btnGlobalLimit_Click(sender As Object, e As EventArgs) Handles btnGlobalLimit.Click
        ' This dt is the class field, not the local table of the same name inside GlobalLimit.
        If dt.Rows.Count > 0 Then
            Dim GLFrm As New CashGlobalLimit(GlobalLimit(), GLimit)
        End If
    End Sub
    ''' <summary>
    ''' Accepts a StartDate only if it is strictly before the row's EndDate, so equal dates are
    ''' rejected.
    ''' </summary>
    Private Sub OnValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "StartDate" Then
            Dim StartDate As DateTime = System.Convert.ToDateTime(e.Value)
            Dim EndDate As DateTime = System.Convert.ToDateTime(view.GetFocusedRowCellValue("EndDate"))
            e.Valid = StartDate < EndDate
        End If
    End Sub
    ''' <summary>
    ''' CellValueChanging carries the new check state before it is committed. Each tick adds the
    ''' row's Injection and Total to the summary boxes, and each untick subtracts them again.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        If e.Column.FieldName = "Selection" Then
            If e.Value = True Then
                txtCount.EditValue += 1
                txtIW.EditValue += GridView1.GetRowCellValue(e.RowHandle, "Injection")
                txtPlacement.EditValue += GridView1.GetRowCellValue(e.RowHandle, "Total")
            Else
                txtCount.EditValue -= 1
                txtIW.EditValue -= GridView1.GetRowCellValue(e.RowHandle, "Injection")
                txtPlacement.EditValue -= GridView1.GetRowCellValue(e.RowHandle, "Total")
            End If
        End If
    End Sub
End Class
