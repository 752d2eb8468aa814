' Shows each fund's buffer settings in a grid and lets the user add, edit and delete them through
' the grid control's events. Add and edit open the modal FormBufferEditing, and delete calls
' DeleteBufferSetting after a confirmation. Each path then calls FillGrid, which reloads the whole
' table from the RadarCash service. Every handler passes exceptions to the presentation exception
' policy and rethrows only when the policy asks for it.
Imports FendarenServiceRef

Public Class FormBufferSetting

    Private Sub ApplyUIText()
        Me.Text = "Buffer Setting"
        GridUC1._Title = "Buffer Setting"
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()
            ' The second argument is the data field each column binds to; qFundCode is also the
            ' key that the edit and delete handlers read back from the focused row.
            GridUC1._AddColumn(MYLanguage.Col_FundCode, "qFundCode", 100, True)
            GridUC1._AddColumn("BufferPercentage", "BufferPercentage", 100, True)
            GridUC1._AddColumn("BufferAbsolute", "BufferAbsolute", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInDate, "KeyInDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInBy, "KeyInBy", 100, True)
            FillGrid()
            ' The toolbar index is zero-based, so the ninth item is hidden, after the first fill.
            GridUC1._ToolBar.Items.Item(8).Visible = False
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
            ' ShowDialog blocks until the editor closes, so the FillGrid call after it picks up
            ' whatever the dialog saved.
            Using ofrm = New FormBufferEditing
                ofrm.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so no editor opens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Using ofrm = New FormBufferEditing
                    ' Passing the focused row's fund code makes the editor load that existing
                    ' record instead of starting a new one.
                    ofrm.SetExtCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qFundCode")))
                    ofrm.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1_DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim strFundCode As String = GridUC1._GridView.GetFocusedRowCellValue("qFundCode").ToString
                ' The record is deleted only on Yes; the prompt appends the fund code and a
                ' question mark to the localized text.
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & strFundCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    FendarenServices.RadarCashService.DeleteBufferSetting(strFundCode)
                    FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dtb As RS_RadarCash.DsProCshFo.FoCshBufferSettingSdfDataTable = Nothing
            dtb = FendarenServices.RadarCashService.GetFoCshBufferSetting
            ' The focused handle is read before rebinding and set again afterwards, so position is
            ' kept by row index rather than by record; after an insert or delete, the same index
            ' may point at another fund. Any error from setting it is swallowed, so a refresh
            ' never fails because of focus alone.
            Dim intRow As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dtb
            If intRow >= 0 Then
                Try : Me.GridUC1._GridView.FocusedRowHandle = intRow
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
