''' <summary>
''' A user control that lists agents in a grid, searches them and opens a detail form for them.
''' LoadGrid is the single path that fetches agent lookup rows from the utility service, filtered by
''' the search box text, and binds them to the grid. Load, search, refresh and every form-opening
''' action end by calling it. New, Edit, Duplicate and double-click each open a modal FormAgent, so
''' the reload runs only after that form closes. Errors in the handlers go to the
''' "PresentationPolicy" exception policy and are rethrown only when the policy asks for it.
''' </summary>
Public Class UCRPAgentList

#Region "Load Grid"
    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim IntFocus As Integer

            Dim DtMyData As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The columns to return are passed as one pipe-separated string, and the current
            ' TxtSearch text goes in as the third argument, so every reload reflects whatever is
            ' typed in the search box.
            DtMyData = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qAgentCode|qAgentComCategory|qAgencyCode|AgentName|Upline|Rank|Status|qCompanyID", "_AgentSdf", TxtSearch.Text, "", "qAgentCode|AgentName", Nothing)
            ' The focused handle is read before rebinding so the same row position can be restored
            ' afterwards. It is restored by position, not by agent code: if row 3 was focused and
            ' the reload reorders rows, row 3 is focused again even if it now holds a different
            ' agent.
            IntFocus = Grid_View.FocusedRowHandle

            Grid_Data.DataSource = DtMyData

            'Set Focus
            If IntFocus >= 0 Then
                Grid_View.FocusedRowHandle = IntFocus
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' The cursor is reset here as well, so it returns to default even when the service
            ' call throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region


#Region "Menu"
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim SvDiag As New SaveFileDialog
            SvDiag.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            SvDiag.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is written in that case.
            If SvDiag.FileName <> "" Then
                Me.Grid_Data.ExportToXls(SvDiag.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' The form opens modally, so LoadGrid runs only after it closes and then shows any
            ' agent that was saved.
            Dim XForm As New FormAgent
            XForm.ShowDialog()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            Dim XForm As New FormAgent
            Dim DrCurrent As DataRow = Grid_View.GetDataRow(Grid_View.FocusedRowHandle)
            ' The agent code must be handed to the form through setCode before ShowDialog, because
            ' the form is modal and cannot receive it once opened.
            Dim strCode As String = DrCurrent.Item("qAgentCode")
            XForm.setCode(strCode)
            XForm.ShowDialog()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    Private Sub BtnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDuplicate.Click
        Try
            Dim XForm As New FormAgent
            Dim DrCurrent As DataRow = Grid_View.GetDataRow(Grid_View.FocusedRowHandle)
            Dim strCode As String = DrCurrent.Item("qAgentCode")
            XForm.setCode(strCode)
            ' This follows the same steps as Edit, except the form is also put into "Dup" mode
            ' before it opens.
            XForm.setMode("Dup")
            XForm.ShowDialog()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
#End Region

#Region "Grid View"
    Private Sub Grid_Data_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Data.DoubleClick
        Try
            ' A negative handle means no data row is focused, so a double-click on empty grid
            ' space does nothing.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim XForm As New FormAgent
                Dim DrCurrent As DataRow = Grid_View.GetDataRow(Grid_View.FocusedRowHandle)
                Dim strCode As String = DrCurrent.Item("qAgentCode")
                XForm.setCode(strCode)
                XForm.ShowDialog()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
#End Region

#Region "Search"
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Pressing Enter in the search box runs the same reload as the Search button.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            LoadGrid()
        End If
    End Sub
#End Region

    Private Sub UcHomeSDFAgent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGrid()
    End Sub
End Class
