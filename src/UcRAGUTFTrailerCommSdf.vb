' A user control that lists trailer commission records in a grid, filtered by the search box, and
' lets the user add, edit, delete and export them to Excel. Every path that changes or filters the
' list ends in LoadGrid, which fetches the lookup data again and rebinds the grid. Edit,
' double-click and delete identify a record by three values read from the focused row: agent
' commission category, effective date and UTF commission category. Add and edit open a modal
' FormRAGUTFTrailerCommSDF and reload the grid once it closes. Errors go to ExceptionPolicy under
' "PresentationPolicy", which decides whether they are rethrown.
Imports System.Windows.Forms
Imports FendarenServiceRef
Public Class UcRAGUTFTrailerCommSdf

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Fills the labels and grid captions from the language object, so it has to run after
    ''' InitializeComponent has created the controls.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage

            LblHeader.Text = .Hdr_TrailerCommSDF
            LblHeaderDesc.Text = .Hdr_TrailerCommSDFDesc


            LblSearchLabel.Text = .Lbl_Search

            ' Change to language
            gvColEffectiveDate.Caption = .Col_EffectiveDate
            gvColAgentComCat.Caption = .Stt_AgentComCat
            gvColTrailerComType.Caption = .Stt_TrailerCommType
            gvColBaseFlag.Caption = .Stt_BaseFlag
            gvColTrailerRate.Caption = .Stt_TrailerRate
            gvColThreshold.Caption = "Threshold"
            ' The threshold rate columns take the trailer rate caption plus a suffix, which keeps
            ' them apart from the plain rate column.
            gvColThTrailerRate.Caption = .Stt_TrailerRate & " (Threshold)"
            gvColUTFComCat.Caption = "UTF Comm. Category"
            gvColEPFBaseFlag.Caption = .Stt_BaseFlag
            gvColEPFTrailerRate.Caption = .Stt_TrailerRate
            gvColEPFThreshold.Caption = "Threshold"
            gvColEPFThTrailerRate.Caption = .Stt_TrailerRate & " (Threshold)"
        End With
    End Sub

    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' The first argument is a pipe-separated list of the columns to return, the second
            ' names the source, and the search box text acts as the filter.
            dt = FendarenServices.UtilityService.GetLookUpData("qUTFComCategory|qAgentComCategory|EffectiveDate|qTrailerComType|BaseFlag|TrailerRate|Threshold|ThTrailerRate|EPF_BaseFlag|EPF_TrailerRate|EPF_Threshold|EPF_ThTrailerRate", "_AgentUTFTrailerCommSdf", TxtSearch.Text, "", Nothing, Nothing)

            'First save where is the focus, Gridview focused row
            Dim intFocusRow As Integer = Grid_View.FocusedRowHandle

            ' Rebinding replaces every row, so the focus handle saved above is set again
            ' afterwards; it is a position, so after a new filter it can land on a different
            ' record.
            Grid_Data.DataSource = dt

            'Restore back focus rowhandle as it was
            If intFocusRow >= 0 Then
                ' A negative handle means no data row had focus, so nothing is restored.
                Grid_View.FocusedRowHandle = intFocusRow
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' When the policy asks for a rethrow the error goes up to the caller, otherwise the
            ' grid keeps its previous data.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' This also resets the cursor when loading fails partway.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim SDialog As New SaveFileDialog()
            SDialog.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            ' The dialog result is not read; a cancelled dialog leaves FileName empty, so nothing
            ' is exported.
            SDialog.ShowDialog()
            If SDialog.FileName <> "" Then
                Grid_Data.ExportToXls(SDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            ' Nothing happens unless a data row has focus.
            If Grid_View.FocusedRowHandle > -1 Then

                Dim strCode As String = Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory")
                ' The cell is turned into text and then converted back to a Date, so the current
                ' culture's date parsing applies.
                Dim dtEffectiveDate As Date = CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate"))
                Dim strUTFCommCat As String = Grid_View.GetFocusedRowCellValue("qUTFComCategory")

                ' The prompt shows all three keys, with the date as day, short month name and
                ' four-digit year.
                If MessageBox.Show("Confirm Delete Effective Date: " & dtEffectiveDate.ToString("dd-MMM-yyyy") & " - Agent Comm. Category: " & strCode & " - UTF Comm. Category: " & strUTFCommCat & " ?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim dtInfo As New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfDataTable
                    ' Every stored row that matches the three keys is fetched, marked deleted, and
                    ' sent back in a single update call. If nothing matches, the loop does
                    ' nothing.
                    dtInfo = FendarenServices.SDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm(dtEffectiveDate, strCode, strUTFCommCat)

                    Dim row As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfRow
                    For Each row In dtInfo
                        row.Delete()
                    Next

                    FendarenServices.SDFCPService.UpdateAgentUTFTrailerComm(dtInfo)

                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The list is reloaded so the deleted record disappears.
                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ' The form gets no setCode call here, so it opens without any record keys.
            Dim oForm As New FormRAGUTFTrailerCommSDF
            oForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            oForm.Dispose()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            If Grid_View.FocusedRowHandle < 0 Then Exit Sub
            Dim oForm As New FormRAGUTFTrailerCommSDF

            Dim strCode As String = Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory")
            Dim dtEffectiveDate As Date = CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate"))
            Dim strUTFCommCat As String = Grid_View.GetFocusedRowCellValue("qUTFComCategory")
            ' The form receives the same three keys that the delete path uses.
            oForm.setCode(strCode, dtEffectiveDate, strUTFCommCat)
            oForm.ShowDialog()
            oForm.Dispose()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            ' Double-clicking does the same as the Edit button.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim oForm As New FormRAGUTFTrailerCommSDF

                Dim strCode As String = Grid_View.GetDataRow(Grid_View.FocusedRowHandle).Item("qAgentComCategory")
                Dim dtEffectiveDate As Date = CStr(Grid_View.GetFocusedRowCellValue("EffectiveDate"))
                Dim strUTFCommCat As String = Grid_View.GetFocusedRowCellValue("qUTFComCategory")
                oForm.setCode(strCode, dtEffectiveDate, strUTFCommCat)
                oForm.ShowDialog()
                oForm.Dispose()
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' There is no Try here, so an error that the policy rethrows reaches the caller.
        LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Pressing Enter in the search box searches in the same way as the button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            LoadGrid()
        End If
    End Sub

    Private Sub UcHomeSDFTrailerCommissionType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The first load happens when the control loads, with an empty search box.
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
