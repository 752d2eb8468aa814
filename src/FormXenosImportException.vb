' Shows Xenos scheduler exception records in a grid. The constructor sets the localized title
' text, and the Load handler fetches the records from the transaction service and binds them to
' the grid. Errors in either step go to the presentation exception policy, which decides whether
' they are rethrown.
Imports FendarenServiceRef
Public Class FormXenosImportException
    Private Sub ApplyUIText()
        ' General
        Me.Text = MYLanguage.Str_ExnosImportException
        LblSubTitle.Text = MYLanguage.Str_ExnosImportException
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    Private Sub LoadGrid()
        Try

            Dim dt As New RS_Transaction.dsSDFGeneral.aaAAAAuditLogDataTable

            dt = FendarenServices.TransactionService.GetXenosSchedulerException
            ' Clearing the binding first makes the grid drop its old columns before the new table
            ' is attached.
            GridException.DataSource = Nothing
            GridException.DataSource = dt

            GvException.BestFitColumns()

        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow, and Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormXenosImportException_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
