' Shows the currency pairs in a grid and lets the user add, edit or delete them. On load, columns
' are added and FillGrid binds the lookup data. Grid toolbar events either open a modal
' FormCurrencyPairSdf or call the delete service. Each action then calls FillGrid again, which
' reloads the list and tries to keep the focused row.
Imports FendarenServiceRef

Public Class UCCurrencyPairList
    Private Sub ApplyUIText()
        GridUC1._Title = "Currency Pair List"
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub UCCompanyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each column's field name matches a field that FillGrid requests, so columns must
            ' exist before the data is bound.
            GridUC1._AddColumn(MYLanguage.Col_CurrencyPair, "qCurrencyPair", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Description, "CurrencyName", 100, True)
            FillGrid()
            ' This hides the toolbar item at index 8, so it depends on the toolbar's item order.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim frm As New FormCurrencyPairSdf
            frm.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        FillGrid()
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        ' A negative handle means no data row is focused, so there is nothing to delete.
        If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub
        Try
            If MessageBox.Show("Confirm Delete Currency Pair?", MYLanguage.Hdr_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The focused row's qCurrencyPair value is the key of the pair to delete.
                FendarenServices.SDFRateRefService.DeleteCurrencyPairSdf(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCurrencyPair")))
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub

        Dim Frm As New FormCurrencyPairSdf
        With Frm
            ' The key is given to the form before Init and ShowDialog are called.
            .SetCurrencyPair(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCurrencyPair")))
            .Init()
            .ShowDialog()
        End With
        ' The grid is refilled however the dialog was closed.
        FillGrid()
    End Sub

    Private Sub FillGrid()
        Try
            Dim ds As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ds = FendarenServices.UtilityService.GetLookUpData("qCurrencyPair|CurrencyName", "aaAAACurrencyPairSdf", Nothing, Nothing, Nothing, Nothing)
            ' The focused position is saved before rebinding and restored afterwards. Any error
            ' while restoring it is ignored, so a stale position cannot abort the refresh.
            Dim i As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = ds
            If i >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = i
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
