''' <summary>
''' Lists borrowers, one row per borrower code with its name, in a shared grid control and opens a
''' modal borrower form to add or edit one. Load adds the two columns and fills the grid; the grid's
''' new, edit and refresh events also end in FillGrid, which reloads the whole lookup table and
''' tries to keep the focused row. Errors go to the presentation exception policy.
''' </summary>
Public Class UcRLBorrowerSdf

    Private Sub ApplyUIText()

        GridUC1._Title = MYLanguage.Hdr_BorrowerList

    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub UcRLBorrowerSdf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridUC1._AddColumn(MYLanguage.Stt_BorrowerCode, "qBorrowerCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Stt_BorrowerName, "BorrowerName", 100, True)

            FillGrid()

            GridUC1._ToolBar.Items(5).Visible = False
            GridUC1._ToolBar.Items(8).Visible = False


        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown;
            ' otherwise it is treated as handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Using Cv As New FormRLBorrowerSdf
                Cv.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        FillGrid()
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        ' Without a focused data row there is no borrower code to pass to the form, so nothing
        ' opens.
        If GridUC1._GridView.FocusedRowHandle < 0 Then
            Exit Sub
        End If
        Using Cv As New FormRLBorrowerSdf
            Cv.SetBorrowerCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qBorrowerCode")))
            Cv.Init()
            Cv.ShowDialog()
        End Using
        ' The grid is reloaded after the dialog closes whether or not anything was saved, so
        ' cancelled edits still cost a service call.
        FillGrid()
    End Sub

    Private Sub FillGrid()
        Try

            Dim dtSdfGeneral As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            dtSdfGeneral = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qBorrowerCode|BorrowerName", "BoLonBorrowerSdf", Nothing, Nothing, Nothing, Nothing)

            Dim CurRecIdx As Integer
            CurRecIdx = GridUC1._GridView.FocusedRowHandle

            GridUC1._Grid.DataSource = dtSdfGeneral

            ' Only a real row handle is restored; restoring by position can select a different
            ' borrower if rows were added or removed.
            If CurRecIdx >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = CurRecIdx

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
