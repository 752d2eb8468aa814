' A user control that lists price upload records in a grid and opens a FormPriceUpload dialog to
' add or edit one. FillGrid loads the rows from the utility service lookup and rebinds the grid.
' The grid's fill, new and edit events all lead to FillGrid, the last two after the dialog closes,
' so the list shows any change made there. Each handler passes exceptions to the
' "PresentationPolicy" policy and rethrows only when the policy says to.
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports DevExpress.XtraGrid.Views

Public Class UCPriceUploadList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub UCCDSBROKER_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The second arguments are the same field names that FillGrid asks the lookup for.
            GridUC1._AddColumn(MYLanguage.Str_FunctionName, "qFunctionName", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_Path, "Path", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_Cycle, "Cycle", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_Process, "Process", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_Sequence, "Sequence", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_UseFlag, "UseFlag", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_Inactive, "Inactive", 100, True)
            GridUC1._AddColumn(MYLanguage.Str_LastUpload, "LastUploadDate", 100, True)
            GridUC1.DisableDelete()
            FillGrid()
            ' The toolbar item at index 8 is hidden after the grid is filled.
            GridUC1._ToolBar.Items(8).Visible = False

        Catch ex As Exception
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
            Using N As New FormPriceUpload
                N.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim DS As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The first argument is a pipe-separated field list and the second names the source;
            ' the four remaining arguments are passed as Nothing.
            DS = FendarenServices.UtilityService.GetLookUpData("qFunctionName|Path|Cycle|Process|Sequence|UseFlag|Inactive|LastUploadDate", "aaAAAPriceUploadSdf", Nothing, Nothing, Nothing, Nothing)
            ' The focused row is read before rebinding so the user's place can be restored after
            ' the new data source is assigned. A negative handle means no data row was focused, so
            ' nothing is restored.
            Dim I As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = DS

            If I >= 0 Then
                Try
                    ' If the new table has fewer rows, this assignment may throw; the empty catch
                    ' leaves the grid's own focus in place.
                    GridUC1._GridView.FocusedRowHandle = I
                Catch ex1 As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' Editing only runs when a data row is focused.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Using N As New FormPriceUpload
                ' CInt needs Cycle and Process to hold numbers; a DBNull value throws into the
                ' outer catch.
                N.SetValues(CStr(GridUC1._GridView.GetFocusedRowCellValue("qFunctionName")), _
                            CStr(GridUC1._GridView.GetFocusedRowCellValue("Path")), _
                            CInt(GridUC1._GridView.GetFocusedRowCellValue("Cycle")), _
                            CInt(GridUC1._GridView.GetFocusedRowCellValue("Process")))
                N.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This runs after InitializeComponent because GridUC1 exists only once that call has run.
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_PriceUploadSource
        Me.Text = MYLanguage.Hdr_PriceUploadSource
    End Sub
End Class
