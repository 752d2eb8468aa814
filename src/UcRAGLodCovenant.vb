''' <summary>
''' Lists lodgement covenants in a grid and lets the user add, edit, export and delete-confirm them.
''' LoadGrid fetches every record through the lodgement service and binds the resulting table; the
''' load event, the refresh button and each action that can change data call it afterwards so the
''' grid reflects the current state. Edit and double-click read the focused row's CovenantCode and
''' hand it to the details form before showing it modally. Every handler routes exceptions to the
''' PresentationPolicy, rethrowing only when that policy asks for it.
''' </summary>
Public Class UcRAGLodCovenant

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialise()
    End Sub

    Private Sub Initialise()

    End Sub

    Private Sub UcRAGLodCovenant_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadGrid()
    End Sub

    Private Sub LoadGrid()
        Try
            Dim dt As New DataTable
            ' Unbinding first means the grid holds no reference to the previous table while the
            ' service call runs.
            Me.Grid_Data.DataSource = Nothing
            dt = FendarenServiceRef.FendarenServices.LodgementService.Lod_Covenants_GetByFilter("", "")
            Me.Grid_Data.DataSource = dt
            ' Runs after binding so column widths are sized to the newly loaded rows.
            Me.GridView1.BestFitColumns()
        Catch ex As Exception
            ' HandleException returns True when the policy wants the error propagated, so Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            loadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            sfd.ShowDialog()
            ' The dialog result is not checked; a cancelled dialog leaves FileName empty, which
            ' skips the export.
            If sfd.FileName <> "" Then
                Me.Grid_Data.ExportToXls(sfd.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            ' A negative handle means no data row is focused, so the handler does nothing rather
            ' than calling GetDataRow on it.
            If Me.GridView1.FocusedRowHandle > -1 Then
                Dim Code As String
                Code = CType(Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)("CovenantCode"), String)
                Dim result As DialogResult = MessageBox.Show("Confirm Delete - " & Code & "? - Delete will remove the whole record", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If (result = DialogResult.Yes) Then
                    MessageBox.Show("Done!", "Delete Record = " & Code, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    loadGrid()
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            Dim Form As New FormRAGLodCovenantDetails
            Form.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' before the grid is reloaded.
            Form.Dispose()
            loadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            If Me.GridView1.FocusedRowHandle > -1 Then
                Dim Form As New FormRAGLodCovenantDetails

                Dim Code As String
                Code = CType(Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)("CovenantCode"), String)
                ' The code must be set before ShowDialog so the details form opens on the selected
                ' covenant instead of a new one.
                Form.setCode(Code)
                Form.ShowDialog()
                Form.Dispose()
                loadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Edit button, opening the focused covenant.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            If Me.GridView1.FocusedRowHandle > -1 Then
                Dim Form As New FormRAGLodCovenantDetails

                Dim Code As String
                Code = CType(Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)("CovenantCode"), String)
                Form.setCode(Code)
                Form.ShowDialog()
                Form.Dispose()
                loadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
