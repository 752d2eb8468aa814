' Lists custodian fee records in a shared grid control and lets the user add, edit or delete them.
' The load handler defines the grid's six columns and fills it, and the grid control's fill, new,
' edit and delete events are routed to the handlers here. Add and edit open the custodian dialog
' modally, and delete calls the service directly after the user confirms. All three then reload
' the whole grid through FillGrid. Every handler passes exceptions to the presentation policy and
' rethrows only when that policy returns True.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class UCCustodianList

    Private Sub UCCustodianList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' These field names are the same ones FillGrid requests from the lookup service.
            GridUC1._AddColumn("Counter Party Code", "qCPCode", 100, True)
            GridUC1._AddColumn("Fund Code", "qFundCode", 100, True)
            GridUC1._AddColumn("Country ID", "qCountryID", 100, True)
            GridUC1._AddColumn("Settle Currency", "SettCurrency", 100, True)
            GridUC1._AddColumn("Transaction Fee", "TranFee", 100, True)
            GridUC1._AddColumn("Sell Tran Fee", "SellTranFee", 100, True)
            FillGrid()

            ' This runs after the first fill and hides whichever toolbar item sits at index 8.
            GridUC1._ToolBar.Items.Item(8).Visible = False
        Catch ex As Exception
            ' The policy decides whether the exception propagates, and the same pattern is used in
            ' every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim frm2CustodianSDF As FormCustodianSDF

            frm2CustodianSDF = New FormCustodianSDF
            frm2CustodianSDF.ShowDialog()
            ' The grid is refilled however the dialog was closed.
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so there is nothing to edit.
            If GridUC1._GridView.FocusedRowHandle() < 0 Then Exit Sub

            Dim frm3CustodianSDF As New FormCustodianSDF

            ' The counterparty, fund and country codes together identify the record, and they are
            ' passed in before the dialog is shown.
            frm3CustodianSDF.SetCPCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCPCode")))
            frm3CustodianSDF.SetFundCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qFundCode")))
            frm3CustodianSDF.SetCountryID(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCountryID")))

            frm3CustodianSDF.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle() < 0 Then Exit Sub

            If MessageBox.Show("Confirm Delete Custodian Fee?", MYLanguage.Hdr_Delete,
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The record is deleted by the same three-part key used for editing, and the grid
                ' is refilled only after the user answers Yes.
                FendarenServices.SDFCPService.DeleteCustodianFee(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCPCode")), CStr(GridUC1._GridView.GetFocusedRowCellValue("qFundCode")), CStr(GridUC1._GridView.GetFocusedRowCellValue("qCountryID")))
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim selectedDataTbl As New dsSDFGeneral.GeneralLookUpDataTable
            ' The first argument is a pipe-separated field list. The second names the lookup
            ' source.
            selectedDataTbl = FendarenServices.UtilityService.GetLookUpData("qCPCode|qFundCode|qCountryID|SettCurrency|TranFee|SellTranFee", "aaAAACustodianSdf", Nothing, Nothing, Nothing, Nothing)
            ' The focus is restored by row position, not by key, so after rows change another
            ' record may become focused. Any error from setting it is ignored.
            Dim focHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = selectedDataTbl
            If focHandle >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = focHandle
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


End Class
