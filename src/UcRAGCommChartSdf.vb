' Lists agent commission chart rows in a grid filtered by the search box, and lets the user
' export, add, edit or delete rows. Every action that can change data ends by calling LoadGrid, so
' the grid reflects the service after each change. Adding and editing go through a modal
' FormRAGCommChartSdf. Editing passes the row's four key values to that form first. Deleting
' fetches the matching records by that same key, marks them deleted and sends the table back to
' the service. Errors go to ExceptionPolicy under "PresentationPolicy", and are rethrown only when
' the policy returns True.
Imports FendarenServiceRef
Public Class UcRAGCommChartSdf

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()

        Dim currentLanguage As Class_EN_US = MYLanguage

    End Sub


    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim ds As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The first argument is a pipe-separated list of columns, the second names the source
            ' table, and the search text is the filter. The remaining arguments are passed empty
            ' or Nothing.
            ds = FendarenServices.UtilityService.GetLookUpData("EffectiveDate|qAgentComCategory|Rank|qCommAssetClass|OvrRate|CalcBasis", "_AgentCommChartSdf", _
                                                          TxtSearch.Text, "", Nothing, Nothing)
            ' The focused handle is saved before rebinding, because assigning a new DataSource
            ' resets focus. It is restored by position, not by key, so if rows were added or
            ' removed a different record may end up focused.
            Dim _row As Integer = Grid_View.FocusedRowHandle
            Grid_Data.DataSource = ds
            If _row >= 0 Then
                Grid_View.FocusedRowHandle = _row
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' A True result means the policy wants the exception propagated, and the bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim saveFileDialog1 As New SaveFileDialog
            saveFileDialog1.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            saveFileDialog1.ShowDialog()
            ' The export runs only when the dialog leaves a file name set. The dialog result
            ' itself is not checked.
            If saveFileDialog1.FileName <> "" Then
                Grid_Data.ExportToXls(saveFileDialog1.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            ' The -1 check skips the delete when no data row is focused.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim agentComCategory As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory"))
                Dim rank As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("Rank"))
                ' The effective date goes through a string before CDate, so parsing follows the
                ' current culture settings.
                Dim effdate As Date = CDate(CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                Dim C_Asset As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qCommAssetClass"))

                If MessageBox.Show("Confirm Delete Effective Date: " & effdate.ToString("dd-MMM-yyyy") & " - Agent Comm. Category: " & agentComCategory & " - Rank: " & rank & " - Comm. Asset Class: " & C_Asset & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFCP.DsProAgyBo._AgentCommChartSdfDataTable
                    ' The lookup key is category, effective date, rank and asset class. Rank must
                    ' convert with CInt, and a non-numeric rank throws into the catch below.
                    dt = FendarenServices.SDFCPService.GetCommChartByPrimaryKey(agentComCategory, effdate, CInt(rank), C_Asset)
                    ' Delete only marks each row's state. The rows are actually removed when
                    ' UpdateAgentCommChart receives the table with those row states. If nothing
                    ' matched, an empty table is sent.
                    For Each dr As RS_SDFCP.DsProAgyBo._AgentCommChartSdfRow In dt
                        dr.Delete()
                    Next
                    FendarenServices.SDFCPService.UpdateAgentCommChart(dt)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' ShowDialog blocks until the form closes. The grid is then reloaded whatever the
            ' form's outcome was.
            Dim objChild As New FormRAGCommChartSdf
            objChild.ShowDialog()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            If Grid_View.FocusedRowHandle > -1 Then
                Dim objChild As New FormRAGCommChartSdf
                Dim agentComCategory As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory"))
                Dim rank As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("Rank"))
                Dim effdate As Date = CDate(CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                Dim C_Asset As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qCommAssetClass"))
                ' The key is passed before ShowDialog so the form opens on the selected record.
                ' Here rank stays a string, unlike the delete path.
                objChild.setCode(agentComCategory, rank, effdate, C_Asset)
                objChild.ShowDialog()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking behaves the same as the Edit button for the focused row.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            If Grid_View.FocusedRowHandle > -1 Then

                Dim objChild As New FormRAGCommChartSdf
                Dim agentComCategory As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory"))
                Dim rank As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("Rank"))
                Dim effdate As Date = CDate(CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate")))
                Dim C_Asset As String = CStr(Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qCommAssetClass"))
                objChild.setCode(agentComCategory, rank, effdate, C_Asset)
                objChild.ShowDialog()
                LoadGrid()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block here, so anything LoadGrid rethrows reaches the caller of this
    ''' handler.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' ChrW(Keys.Return) is the Enter key character, so pressing Enter in the search box runs
        ' the search.
        If e.KeyChar = ChrW(Keys.Return) Then
            LoadGrid()
        End If
    End Sub

    Private Sub UcRAGCommChartSdf_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The grid is filled once when the control first loads.
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
