' Lists mappings from external fund codes to local fund codes in a grid and lets the user add,
' edit or delete them. Rows come from the matching engine service. The new and edit actions open
' FormCTMMapFundSDF as a modal dialog, keyed by external code and source type. Each action then
' reloads the grid. Exceptions go to the "PresentationPolicy" exception policy, which decides
' whether they are rethrown.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes
Imports FendarenCommonLib.CtmCommon_Class
Imports ObreRo.Validation
Imports FendarenServiceRef
Public Class FormCTMMapFundList
    ''' <summary>
    ''' Stays empty unless SetSourceType is called before the form loads. It is used only to preset
    ''' the source type of new mappings.
    ''' </summary>
    Dim m_sSourceType As String = ""
    Public Sub SetSourceType(v_sSourceType As String)
        m_sSourceType = v_sSourceType
    End Sub
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Str_CTMFundMap
        GridUC1._Title = MYLanguage.Str_CTMFundMap
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ApplyUIText()

            GridUC1._AddColumn(MYLanguage.Col_ExtFundCode, "qExtCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_SourceType, "SourceType", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_FundCode, "qLocalCode", 100, True)
            FillGrid()
            ' Hides the toolbar item at index 8, so changing the order of GridUC1's toolbar items
            ' changes which button disappears.
            GridUC1._ToolBar.Items.Item(8).Visible = False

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
            Using frml As New FormCTMMapFundSDF
                ' An empty external code opens the detail form for a new mapping, preset with this
                ' form's source type.
                frml.SetCode("", m_sSourceType)
                frml.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so there is nothing to edit.
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub 'no row doubleclick
            Using frml As New FormCTMMapFundSDF
                ' A mapping is identified by the pair of external code and source type, the same
                ' key the delete handler uses.
                frml.SetCode(GridUC1._GridView.GetFocusedRowCellValue("qExtCode"), GridUC1._GridView.GetFocusedRowCellValue("SourceType"))
                frml.ShowDialog()
            End Using
            ' Reloads whatever the dialog result, so saved changes appear.
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridUC1_DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim _sExtCode As String = GridUC1._GridView.GetFocusedRowCellValue("qExtCode").ToString
                Dim _sSourceType As String = GridUC1._GridView.GetFocusedRowCellValue("SourceType").ToString
                Dim sMsg As String = (MYLanguage.Str_ConfirmDelete & _sExtCode & " - " & _sSourceType & "?")
                Dim ReturnDialogResult As DialogResult = MessageBox.Show(sMsg, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ReturnDialogResult = DialogResult.Yes Then

                    Dim oFoCTMMapFundPdfDataTable As New RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable
                    ' Re-fetches the record by its key, so only that record is sent back in the
                    ' update. If no row matches, nothing is deleted and no message is shown, but
                    ' the grid is still refreshed.
                    oFoCTMMapFundPdfDataTable = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode(_sSourceType, _sExtCode)
                    If oFoCTMMapFundPdfDataTable.Rows.Count > 0 Then
                        ' Only the first matching row is marked deleted. The service update then
                        ' applies that deletion.
                        oFoCTMMapFundPdfDataTable.Rows(0).Delete()
                        FendarenServices.MatchingEngineService.UpdateFoCTMMapFundPdf(oFoCTMMapFundPdfDataTable)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    FillGrid()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try

            Dim oFoCTMMapFundPdfDataTable As RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdf
            ' The focused handle is saved because rebinding the data source resets focus.
            Dim CurrentFocusedRowHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = oFoCTMMapFundPdfDataTable
            If CurrentFocusedRowHandle >= 0 Then
                ' Focus is restored by position, not by key, so after an insert or delete it may
                ' land on a different row. Any failure here is ignored.
                Try
                    GridUC1._GridView.FocusedRowHandle = CurrentFocusedRowHandle
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
