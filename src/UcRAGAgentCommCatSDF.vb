' Lists agent commission categories in a DevExpress grid, filtered by the search box text, and
' lets the user search, refresh, export, create, edit and delete entries. LoadGrid is the single
' path that fetches rows from the utility lookup service and rebinds the grid, and every action
' that can change data calls it afterwards. Create and edit both open the same dialog form, with
' edit first passing the focused row's category and agency code. Delete fetches the matching
' detail rows, marks them deleted and sends them back for update. Handler errors go to
' ExceptionPolicy under "PresentationPolicy", and are rethrown only when it returns True.
Imports DevExpress.XtraGrid.Views
Imports FendarenServiceRef
Imports System.Transactions
Public Class UcRAGAgentCommCatSDF

    Public Sub New()
        Me.InitializeComponent()

        Me.ApplyUIText()
    End Sub

    ''' <summary>
    ''' Fills the header, search label and column captions from the current language object, so the
    ''' grid's column captions follow the active language.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim oM = MYLanguage

        LblHeader.Text = oM.Hdr_AgentCommCatSDF
        LblHeaderDesc.Text = oM.Hdr_AgentCommCatSDFDesc

        LblSearchLabel.Text = oM.Lbl_Search

        gvColAgentComCat.Caption = oM.Stt_AgentComCat
        gvColDescription.Caption = oM.Stt_Description
        gvAgencyCode.Caption = oM.Stt_AgencyCode

        ' Clears only the local reference.
        oM = Nothing

    End Sub

#Region "ListView Grid"

    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim vDsValue As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' The first argument names three columns separated by "|"; the edit and delete
            ' handlers later read qAgentComCategory and qAgencyCode from these rows. The search
            ' text is passed as typed, including when it is empty.
            vDsValue = FendarenServices.UtilityService.GetLookUpData("qAgentComCategory|Description|qAgencyCode", _
                                                                  "_AgentComCategorySdf", TxtSearch.Text, _
                                                                  "", Nothing, Nothing)
            ' The focused handle is read before the data source is replaced. It is then restored
            ' by position, so if the new result set is shorter or ordered differently, a different
            ' record or none may be focused.
            Dim selectedRowHandle As Integer = Grid_View.FocusedRowHandle
            Grid_Data.DataSource = vDsValue

            ' these lines of code will return the focus to the currently focused row:
            If selectedRowHandle >= 0 Then
                Grid_View.FocusedRowHandle = selectedRowHandle
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' When the policy returns False, the exception is swallowed and the grid keeps its
            ' previous data.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim oSFD As New SaveFileDialog
            oSFD.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            oSFD.ShowDialog()
            ' The dialog result is not checked. A cancelled dialog leaves FileName empty, which is
            ' what skips the export.
            If oSFD.FileName <> "" Then
                Grid_Data.ExportToXls(oSFD.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            ' Negative handles, for example when no data row is focused, are ignored, so the
            ' handler does nothing.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim vAgentComCat As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgentComCategory"), String)
                Dim vAgencyCode As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgencyCode"), String)
                If MessageBox.Show("Confirm Delete Agent Comm. Category: " & vAgentComCat & " ,Agency: " & vAgencyCode & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim oDs As New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentComCategorySdfDataTable

                    ' The row is looked up again by its two key values. Each returned row is
                    ' marked Deleted so that the update call removes it. If nothing matches, an
                    ' empty table is sent.
                    oDs = FendarenServices.SDFCPService.GetAgentComCategoryDetails(vAgentComCat, vAgencyCode)
                    For Each r In oDs
                        r.Delete()
                    Next
                    FendarenServices.SDFCPService.UpdateAgentComCategory(oDs)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' The form opens without setCode, so it works on a new entry. It is disposed after the
            ' modal closes, and the grid reloads whatever the outcome.
            Dim vFrm As New FormRAGAgentCommCatSDF
            vFrm.ShowDialog()
            vFrm.Dispose()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            If Grid_View.FocusedRowHandle > -1 Then
                Dim vFrm As New FormRAGAgentCommCatSDF
                Dim vAgentComCat As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgentComCategory"), String)
                Dim vAgencyCode As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgencyCode"), String)
                ' The key pair must be set before ShowDialog so the form opens on the focused
                ' record.
                vFrm.setCode(vAgentComCat, vAgencyCode)
                vFrm.ShowDialog()
                vFrm.Dispose()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a row does the same as the Edit button.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Data.DoubleClick
        Try
            If Grid_View.FocusedRowHandle > -1 Then
                Dim vFrm As New FormRAGAgentCommCatSDF
                Dim vAgentComCat As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgentComCategory"), String)
                Dim vAgencyCode As String = CType(Grid_View.GetDataRow(Grid_View.FocusedRowHandle)("qAgencyCode"), String)
                vFrm.setCode(vAgentComCat, vAgencyCode)
                vFrm.ShowDialog()
                vFrm.Dispose()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Unlike the other handlers, this one has no ExceptionPolicy wrapper, so anything LoadGrid
    ''' rethrows propagates from here.
    ''' </summary>
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the search box runs the same search as
        ' the button.
        If e.KeyChar = Chr(13) Then
            LoadGrid()
        End If
    End Sub

    Private Sub UcRAGAgentCommCatSDF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
