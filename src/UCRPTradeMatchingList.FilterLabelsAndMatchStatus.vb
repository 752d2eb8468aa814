' Event handlers on this grid user control support the trade-matching filters and the per-row
' match status. Each of three labels flips its paired filter checkbox when clicked. An image combo
' editor for match status checks the focused grid row when clicked and shows a message if the row
' may not be changed. Its EditValueChanging handler rejects any new value other than "FM" or "NM".
' Every handler sends exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only
' when that call returns True.
Imports System.Windows.Forms
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports FendarenServiceRef
Imports ObreRo.MainMdl
Imports ObreRo.BranchMdl

Imports DevExpress.DocumentServices.ServiceModel.DataContracts
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub LblChkFilterToleranceMatch_Click(sender As Object, e As EventArgs) Handles lblChkFilterToleranceMatch.Click
        Try
            ' Any state other than Checked, including Indeterminate, falls to the Else branch and
            ' becomes Checked, so a label click acts as a two-state toggle.
            If ChkFilterToleranceMatch.CheckState = CheckState.Checked Then
                ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
            Else
                ChkFilterToleranceMatch.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            ' When HandleException returns False the exception is swallowed here and the click
            ' simply does nothing further.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LblChkFilterForceMatch_Click(sender As Object, e As EventArgs) Handles lblChkFilterForceMatch.Click
        Try
            ' This is the same toggle as the tolerance-match label, applied to the force-match
            ' checkbox.
            If ChkFilterForceMatch.CheckState = CheckState.Checked Then
                ChkFilterForceMatch.CheckState = CheckState.Unchecked
            Else
                ChkFilterForceMatch.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LblChkFilterNotMatch_Click(sender As Object, e As EventArgs) Handles lblChkFilterNotMatch.Click
        Try
            ' This is the same toggle again, for the not-match checkbox.
            If ChkFilterNotMatch.CheckState = CheckState.Checked Then
                ChkFilterNotMatch.CheckState = CheckState.Unchecked
            Else
                ChkFilterNotMatch.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ImageCmbMatch_Click(sender As Object, e As EventArgs) Handles ImageCmbMatch.Click
        Try
            ' The quantity check runs first. When the focused row's QtyMatch is not "M", the
            ' handler exits after the message and the status text is never examined.
            If GridViewMatch.GetRowCellValue(GridViewMatch.FocusedRowHandle, "QtyMatch").ToString() <> "M" Then
                MessageBox.Show("Quantity not match, changes not allowed.", MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Status is read from the first grid column's display text, so this test depends on
            ' column order. "Force Match" and "Not Match" pass silently, and any other text gets
            ' the message.
            If GridViewMatch.GetRowCellDisplayText(GridViewMatch.FocusedRowHandle, GridViewMatch.Columns(0).FieldName).ToString() = "Force Match" Or GridViewMatch.GetRowCellDisplayText(GridViewMatch.FocusedRowHandle, GridViewMatch.Columns(0).FieldName).ToString() = "Not Match" Then
            Else
                MessageBox.Show(MYLanguage.Str_OnlyNotMatchForceMatchCanChange, MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ImageCmbMatch_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles ImageCmbMatch.EditValueChanging
        Try
            ' This test works on stored codes, not display text. Picking "M", for example, shows
            ' the message, and setting Cancel keeps the previous value.
            If Not (e.NewValue = "FM" Or e.NewValue = "NM") Then
                MessageBox.Show(MYLanguage.Str_OnlyNotMatchForceMatchCanChange, MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
