''' <summary>
''' Shows a payment-file table in a grid for review and records whether the user closed it with Done
''' or Cancel; the caller reads that flag and the table back through ReturnPassBack and ReturnDT
''' after closing, and qID cells holding "N/A" are highlighted.
''' </summary>
Public Class FormRAPaymentFileDetails
    Dim DT As New DataTable
    ''' <summary>
    ''' Stays False unless Done is clicked, so closing the window any other way reads as a cancel.
    ''' </summary>
    Dim PassBack As Boolean = False

    Public Sub New(ByVal v_DT As DataTable, ByVal CPCode As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        DT = v_DT

        gcPaymentUpload.DataSource = DT
        gvPaymentUpload.BestFitColumns()
        Me.Name = CPCode


    End Sub

    Public Function ReturnDT() As DataTable

        Return DT

    End Function
    Public Function ReturnPassBack() As Boolean

        Return PassBack

    End Function

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        PassBack = True
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        PassBack = False
        Me.Close()

    End Sub

    Private Sub gvPaymentUpload_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvPaymentUpload.CustomDrawCell

        Try
            If e.Column.FieldName = "qID" Then


                ' String.Equals returns False for DBNull or non-string values, so those cells get
                ' the plain colours.
                If "N/A".Equals(gvPaymentUpload.GetRowCellValue(e.RowHandle, "qID")) Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
