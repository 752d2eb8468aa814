' A modal dialog for viewing, adding, replacing, downloading and deleting file attachments held in
' a breach attachment DataTable that the caller supplies. ShowAttachmentDialog creates the form
' and calls Bind, which stores the table and the edit flag, binds the grid and styles the in-grid
' buttons; the later handlers all rely on those two fields. Browsing reads the chosen files into
' rows, deleting marks a row deleted, and downloading writes a row's bytes to disk. Every edit
' lands directly in the caller's table, so Save only closes the dialog with OK.
Imports System.IO
Imports DevExpress.Images
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CALSAVOCompliance.dsCALSAVOCompliance

Public Class FormRAAMLBreachAttachment

    Private _dt As RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsDataTable
    Private _editMode As Boolean

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' These handlers receive clicks from the download and delete button cells on any grid row.
        AddHandler RepoBtnDownload.ButtonClick, AddressOf RepoBtnDownload_ButtonClick
        AddHandler RepoBtnDelete.ButtonClick, AddressOf RepoBtnDelete_ButtonClick
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The Using block disposes the form once ShowDialog returns. The caller reads any edits from
    ''' dt itself, whichever result is returned.
    ''' </summary>
    Public Shared Function ShowAttachmentDialog(ByVal owner As IWin32Window, dt As RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsDataTable, editMode As Boolean) As DialogResult
        Using frm As New FormRAAMLBreachAttachment()
            frm.Bind(dt, editMode)
            Return frm.ShowDialog(owner)
        End Using
    End Function

    Public Sub Bind(dt As RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsDataTable, editMode As Boolean)
        If dt Is Nothing Then Throw New ArgumentNullException(NameOf(dt))

        _dt = dt
        _editMode = editMode

        ' Disable buttons in view mode
        BtnBrowse.Enabled = editMode
        ' In view mode the delete column is hidden and its editor disabled. The delete handler
        ' also checks _editMode, so a click that still arrives is ignored.
        If ColDelete IsNot Nothing Then ColDelete.Visible = editMode
        If RepoBtnDelete IsNot Nothing Then
            RepoBtnDelete.ReadOnly = Not editMode
            RepoBtnDelete.Enabled = editMode
        End If

        ' The grid is bound to the table itself, so rows added or deleted later show up without
        ' rebinding.
        GcAttachments.DataSource = _dt

        ConfigureButton(RepoBtnDownload, caption:="Download",
                        glyph:=ImageResourceCache.Default.GetImage("images/actions/download_16x16.png"))

        ConfigureButton(RepoBtnDelete, caption:="Delete",
                        glyph:=ImageResourceCache.Default.GetImage("images/actions/delete_16x16.png"))

        RefreshSelectedLabel()
    End Sub

    ''' <summary>
    ''' Only the first button of the editor is restyled. An editor with no buttons is left
    ''' unchanged.
    ''' </summary>
    Private Shared Sub ConfigureButton(repo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit,
                                       caption As String,
                                       glyph As Image)
        If repo Is Nothing Then Return
        If repo.Buttons Is Nothing OrElse repo.Buttons.Count = 0 Then Return

        ' Turning off the text editor makes the cell act purely as a button.
        repo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

        Dim btn = repo.Buttons(0)
        btn.Kind = ButtonPredefines.Glyph
        btn.Caption = caption
        btn.ImageOptions.Image = glyph
    End Sub


    Private Sub RefreshSelectedLabel()
        If _dt Is Nothing Then
            LblSelectedFiles.Text = "Select file(s) to upload : "
            Return
        End If

        ' Only CurrentRows are counted, so deleted rows drop out while added and modified rows
        ' remain. For example, 3 loaded rows with one deleted and two files added gives
        ' "Attachment(s): 4".
        LblSelectedFiles.Text = $"Attachment(s): {_dt.Select(Nothing, Nothing, DataViewRowState.CurrentRows).Length}"
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        ' ShowDialog returns OK because DialogResult is set before Close.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        If _dt Is Nothing Then
            XtraMessageBox.Show(Me, "Attachment table is not initialized.", "Attachment", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Using dlg As New OpenFileDialog()
            dlg.Multiselect = True
            dlg.CheckFileExists = True
            dlg.CheckPathExists = True
            dlg.Filter = "All files (*.*)|*.*"

            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return

            ' Each file is handled on its own. If one file fails, its message is shown and the
            ' loop continues, and rows already added stay in the table.
            For Each file In dlg.FileNames
                Try
                    AddOrReplaceAttachmentFromFile(file)
                Catch ex As Exception
                    ' Keep it simple: show error and continue with next file
                    XtraMessageBox.Show(Me, ex.Message, "Attachment", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next
        End Using

        RefreshSelectedLabel()
    End Sub

    Private Sub AddOrReplaceAttachmentFromFile(filePath As String)
        Dim fileName = Path.GetFileName(filePath)
        Dim bytes = File.ReadAllBytes(filePath)
        ' New attachments always get qActionId 0, so the keyed lookup only matches existing rows
        ' that have 0 and the same file name.
        Dim qActionId As Integer = 0

        ' Replace if same qActionId + FileName already exists
        Dim existing As RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsRow = Nothing
        Try
            ' If the keyed lookup throws, the fallback scans every row for a case-insensitive file
            ' name match and ignores qActionId.
            existing = _dt.FindByqActionIdFileName(qActionId, fileName)
        Catch
            existing = _dt.Cast(Of RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsRow).
                FirstOrDefault(Function(r) Not r.IsNull("FileName") AndAlso String.Equals(r.FileName, fileName, StringComparison.OrdinalIgnoreCase))
        End Try

        ' A match is replaced in place instead of being duplicated. Its date comes from the local
        ' clock, while a new row takes its date from g_dtSysNow.
        If existing IsNot Nothing Then
            existing.FileData = bytes
            If HasColumn(_dt, "KeyInDate") Then existing.KeyInDate = Date.Now
            Return
        End If

        Dim newRow = _dt.NewAML_BreachAttachmentsRow()

        If HasColumn(_dt, "qActionId") Then newRow.qActionId = qActionId
        newRow.FileName = fileName
        newRow.FileData = bytes
        newRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
        newRow.KeyInBy = SecurityManager.CurrentUser.U_ID

        _dt.Rows.Add(newRow)
    End Sub

    ''' <summary>
    ''' Returns False for a null table, so callers can use it without checking for null first.
    ''' </summary>
    Private Shared Function HasColumn(dt As DataTable, columnName As String) As Boolean
        Return dt IsNot Nothing AndAlso dt.Columns IsNot Nothing AndAlso dt.Columns.Contains(columnName)
    End Function

    Private Sub RepoBtnDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If Not _editMode Then Return

        Dim row = TryGetFocusedAttachmentRow()
        If row Is Nothing Then Return

        If XtraMessageBox.Show(Me, $"Delete '{row.FileName}'?", "Attachment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Return
        End If

        ' Delete removes a row that was only added, and marks a loaded row as Deleted. Either way
        ' the row leaves the CurrentRows count.
        row.Delete()
        RefreshSelectedLabel()
    End Sub

    Private Sub RepoBtnDownload_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Dim row = TryGetFocusedAttachmentRow()
        If row Is Nothing Then Return

        ' IsNull is checked first because reading a typed column that holds DBNull throws.
        If row.IsNull("FileData") OrElse row.FileData Is Nothing OrElse row.FileData.Length = 0 Then
            XtraMessageBox.Show(Me, "No file data found for this attachment.", "Attachment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Using sfd As New SaveFileDialog()
            sfd.FileName = row.FileName
            sfd.Filter = "All files (*.*)|*.*"
            If sfd.ShowDialog(Me) <> DialogResult.OK Then Return

            File.WriteAllBytes(sfd.FileName, row.FileData)
        End Using
    End Sub

    Private Function TryGetFocusedAttachmentRow() As RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsRow
        If _dt Is Nothing OrElse GvAttachments Is Nothing Then Return Nothing

        Dim rowHandle = GvAttachments.FocusedRowHandle
        ' A negative handle means no data row is focused, for example when a group row is focused.
        If rowHandle < 0 Then Return Nothing

        Dim drv = TryCast(GvAttachments.GetRow(rowHandle), DataRowView)
        If drv Is Nothing Then Return Nothing

        ' The grid row is a DataRowView over the table, and its Row is cast back to the typed row.
        Return TryCast(drv.Row, RS_SDFCompliance.dsSDFCompliance.AML_BreachAttachmentsRow)
    End Function

End Class
