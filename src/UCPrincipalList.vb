''' <summary>
''' User control that lists principals in a grid and opens a principal form to add, edit or
''' duplicate one. GridUC1 raises the new, edit, duplicate and refresh events. The handlers open
''' FormFundPrincipal modally, dispose it, then call FillGrid. FillGrid reloads the lookup data and
''' puts focus back on the same row position. The constructor sets the column texts through
''' AppyUIText, so the columns that Load adds already have their captions.
''' </summary>
Public Class UCPrincipalList
    ''' <summary>
    ''' Language texts assigned in AppyUIText; they stay Nothing until the constructor runs it.
    ''' </summary>
    Private colPrincipal, colPrincipalType, colFirstName, colCorpName As String

    Private Sub UCPRINCIPAL_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The second argument of each call matches a field requested in FillGrid's lookup, and
            ' "Principal" is the cell the edit and duplicate handlers read.
            GridUC1._AddColumn(Me.colPrincipal, "Principal", 100, True)
            GridUC1._AddColumn(Me.colPrincipalType, "PrincipalType", 100, True)
            GridUC1._AddColumn(Me.colFirstName, "Firstname", 100, True)
            GridUC1._AddColumn(Me.colCorpName, "CorporateName", 100, True)

            ' Delete is turned off, so this control only adds, edits, duplicates and refreshes.
            GridUC1.DisableDelete()
            FillGrid()
        Catch ex As Exception
            ' The policy decides whether to rethrow, and a bare Throw keeps the original stack
            ' trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row has focus, as on an empty grid, so no form
            ' opens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim frm As New FormFundPrincipal()
                Dim sPrincipal As String = GridUC1._GridView.GetFocusedRowCellValue("Principal")
                frm.SetBAmla(True)
                ' Passes the selected code together with a mode string, "Edit" here and
                ' "Duplicate" in the duplicate handler.
                frm.SetPrincipalCode(sPrincipal, "Edit")
                frm.ShowDialog()
                frm.Dispose()
                ' Reloads after the dialog closes, whatever the user did, so any saved change
                ' shows up.
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim frm As New FormFundPrincipal()
            frm.SetBAmla(True)
            frm.ShowDialog()
            frm.Dispose()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1_Duplicate() Handles GridUC1._Duplicate
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim sCode As String = GridUC1._GridView.GetFocusedRowCellValue("Principal")

                Dim FormREC As New FormFundPrincipal()
                FormREC.SetPrincipalCode(sCode, "Duplicate")
                FormREC.SetBAmla(True)
                FormREC.ShowDialog()
                FormREC.Dispose()
                FillGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The pipe-separated list names the four fields that the columns added in Load bind
            ' to.
            dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("Principal|PrincipalType|Firstname|CorporateName", "aaAAAAmlaPrincipalSdf", Nothing, Nothing, Nothing, Nothing)
            ' Focus is saved before rebinding because a new DataSource resets it. If row 5 was
            ' focused, row 5 is focused again, even when that position now holds a different
            ' principal.
            Dim row As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt
            If row >= 0 Then
                Try
                    ' Errors are ignored here, so a saved handle that no longer fits a shorter
                    ' list leaves the default focus.
                    GridUC1._GridView.FocusedRowHandle = row
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AppyUIText()
    End Sub

    Private Sub AppyUIText()
        GridUC1._Title = MYLanguage.Hdr_PrincipalListing
        btnTag.Text = MYLanguage.Btn_Tagging
        btnRiskProfile.Text = "Risk Profile"
        btnFatcaDeclaration.Text = "Fatca Declaration"
        colCorpName = MYLanguage.col_CorpName
        colFirstName = MYLanguage.col_FirstName
        colPrincipal = MYLanguage.col_Principal
        colPrincipalType = MYLanguage.col_PrincipalType

    End Sub

    Private Sub btnTag_Click(sender As Object, e As EventArgs) Handles btnTag.Click
        Try
            ' The tagging, risk profile and FATCA forms open modally with an empty string
            ' argument, and the grid is not reloaded afterwards.
            Dim formtag As New FormPrincipalTagging("")
            formtag.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnRiskProfile_Click(sender As Object, e As EventArgs) Handles btnRiskProfile.Click
        Try
            Dim form1 As New FormRiskProfile("")
            form1.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnFatcaDeclaration_Click(sender As Object, e As EventArgs) Handles btnFatcaDeclaration.Click
        Try
            Dim form1 As New FormFatcaDeclaration("")
            form1.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
