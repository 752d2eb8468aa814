' Shows the budget rows in a grid and lets the user add, edit, delete and refresh them. The grid
' control raises an event for each toolbar action. Each handler reads the focused row's five key
' values (budget code, year, group title, currency, asset class) and then either opens the budget
' dialog or deletes the matching rows through the service. Every handler then calls FillGrid,
' which is the only place that loads data. Exceptions go to the presentation policy, which decides
' whether they are rethrown.
Imports System.ComponentModel
Imports DevExpress.XtraPivotGrid
Imports System.Transactions
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class UCRPBudgetWiz
    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_Budget

    End Sub

#Region "New"
  Public Sub New()

    InitializeComponent()
    ' Must run after InitializeComponent, because GridUC1 only exists once the designer code has
    ' created it.
    ApplyUIText()

    ' Add any initialization after the InitializeComponent() call.

  End Sub
#End Region

    Private Sub UCStrategyList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ''---- Add the Columns to the Grid
            GridUC1._AddColumn(MYLanguage.Col_qBudgetCode, "qBudgetCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Year, "Year", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_GroupTitle, "GroupTitle", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Currency, "Currency", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_qAssetClass, "qAssetClass", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Description, "Description", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Value, "Value", 100, True)



            FillGrid()
            ' Hides the ninth toolbar item by position, so changing the toolbar's item order
            ' changes which button disappears.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' Rethrows only when the policy asks for it; otherwise the error counts as handled and
            ' the control stays open.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty,
            ' so nothing is deleted.
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub
            If MessageBox.Show(MYLanguage.Str_DeleteRequest & " (" & MYLanguage.Col_qBudgetCode & " = " & GridUC1._GridView.GetFocusedRowCellValue("qBudgetCode").ToString & " , " & MYLanguage.Col_GroupTitle & " = " & GridUC1._GridView.GetFocusedRowCellValue("GroupTitle").ToString & " , " & MYLanguage.Col_qAssetClass & " = " & GridUC1._GridView.GetFocusedRowCellValue("qAssetClass").ToString & " , " & MYLanguage.Col_Year & " = " & GridUC1._GridView.GetFocusedRowCellValue("Year").ToString & ")?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim dtBudget As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._BudgetDataTable
                ' Fetches fresh rows from the service that match all five key values, so the
                ' delete works on these rows and not on the grid's bound table.
                dtBudget = FendarenServices.SDFGeneralService.Get_BudgetDataByID(GridUC1._GridView.GetFocusedRowCellValue("qBudgetCode").ToString, GridUC1._GridView.GetFocusedRowCellValue("Year").ToString, GridUC1._GridView.GetFocusedRowCellValue("GroupTitle").ToString, GridUC1._GridView.GetFocusedRowCellValue("Currency").ToString, GridUC1._GridView.GetFocusedRowCellValue("qAssetClass").ToString)

                ' Marks each fetched row as Deleted so the update sends deletions; if no rows
                ' matched, the update has nothing to remove.
                For Each drow In dtBudget : drow.Delete() : Next
                ' The update is committed only when Complete is reached; any exception leaves the
                ' scope uncompleted, so the transaction rolls back.
                Using sc As New TransactionScope
                    Try
                        FendarenServices.SDFGeneralService.Update_Budget(dtBudget)
                        sc.Complete()
                    Catch ex As Exception
                        ' Ends the scope without completing it, and then passes the exception to
                        ' the outer policy handler.
                        sc.Dispose()
                        Throw
                    End Try
                End Using
                FillGrid()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim frm As FormRPBudgetWiz

                frm = New FormRPBudgetWiz(GridUC1._GridView.GetFocusedRowCellValue("qBudgetCode").ToString, GridUC1._GridView.GetFocusedRowCellValue("Year").ToString, GridUC1._GridView.GetFocusedRowCellValue("GroupTitle").ToString, GridUC1._GridView.GetFocusedRowCellValue("Currency").ToString, GridUC1._GridView.GetFocusedRowCellValue("qAssetClass").ToString)

                ' ShowDialog blocks until the dialog closes, and the grid is then reloaded whether
                ' or not the user saved.
                frm.ShowDialog()
                FillGrid()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' Empty keys open the dialog for a new budget record rather than an existing one.
            Dim frm As New FormRPBudgetWiz("", "", "", "", "")
            frm.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim dtBudget As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._BudgetDataTable
            dtBudget = FendarenServices.SDFGeneralService.GetBudget
            ' The focused handle is saved before rebinding, because replacing the DataSource
            ' resets focus; if row 3 was focused, handle 3 is focused again, even if a different
            ' record now sits there.
            Dim FocusedRow As Integer = GridUC1._GridView.FocusedRowHandle

            GridUC1._Grid.DataSource = dtBudget
            If Not FocusedRow < 0 Then
                Try
                    ' Any error while restoring focus is ignored, so the reload itself still
                    ' succeeds.
                    GridUC1._GridView.FocusedRowHandle = FocusedRow
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
