' This form lists every resolution recorded against one AML breach. A user can open a resolution
' from the grid, then either edit it or add the next-numbered resolution, each with its own set of
' attachments. The constructor loads the grid, locks every input and shows itself modally. A grid
' double-click fills the detail fields through FillGroupControl, after which the Edit and New
' buttons set bLiveMode and call CheckStatus, which unlocks fields according to the user's roles
' and historical mode. Save writes the resolution and its attachments inside one TransactionScope,
' reloads the grid and returns to initialize mode through InitGroupControl.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance
Imports System.Transactions

Public Class FormRAAMLBreachAction
    ''' <summary>
    ''' True while adding a new resolution and False while viewing or editing a loaded one; upload
    ''' and save both branch on it to choose between attachment_DTNewResolution and attachment_DT.
    ''' </summary>
    Dim bLiveMode As Boolean = False
    ''' <summary>
    ''' The three role flags are set once by InitRoles during construction and drive every Enabled
    ''' decision in the double-click handler and in CheckStatus.
    ''' </summary>
    Dim isMaker As Boolean = False
    Dim isChecker As Boolean = False
    Dim isCompliance As Boolean = False
    ''' <summary>
    ''' Set from the constructor argument; it locks close date and action taken in CheckStatus and
    ''' decides how ArchiveFlag and ArchiveDate are written on save.
    ''' </summary>
    Dim bHistoricalMode As Boolean = False
    Dim v_BreachSerialCode As String = ""
    Dim v_ResolutionNumber As String = ""
    ''' <summary>
    ''' Key of the resolution currently shown, set by FillGroupControl and by a new-resolution save;
    ''' edit-mode save stamps newly added attachment rows with it and reloads attachments by it.
    ''' </summary>
    Dim v_qActionId As Integer = 0
    Dim dtBoBizDate As DateTime = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Attachments of the loaded resolution, replaced on every FillGroupControl and after an edit
    ''' save.
    ''' </summary>
    Dim attachment_DT As New dsSDFCompliance.AML_BreachAttachmentsDataTable
    ''' <summary>
    ''' Attachments gathered for a resolution that is not yet saved; the upload handler clears it
    ''' each time it opens the dialog in live mode.
    ''' </summary>
    Dim attachment_DTNewResolution As New dsSDFCompliance.AML_BreachAttachmentsDataTable

    ''' <summary>
    ''' Builds, loads and shows the form modally from inside the constructor, so New returns only
    ''' after the user closes the dialog.
    ''' </summary>
    Public Sub New(ByVal BreachSerialCode As String, Optional ByVal IsHistorical As Boolean = False)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbActionTaken.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Each of the three handlers receives the combo as an untyped sender, and LoadCmb picks
        ' its lookup source by control name.
        AddHandler cmbActionTaken.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbActionTaken.Spin, AddressOf CmbControl_Spin

        bHistoricalMode = IsHistorical

        ApplyUIText()
        ' Role flags must be known before any grid double-click, because that handler reads them
        ' to enable the Edit, New and Upload buttons.
        InitRoles()

        Dim dtBreach As New dsSDFCompliance.AML_BreachActionDataTable
        dtBreach = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(BreachSerialCode)

        ' With no resolutions the method exits before ShowDialog, so the form is never displayed
        ' and the caller simply gets control back.
        If dtBreach.Rows.Count = 0 Then
            MessageBox.Show(MYLanguage.Str_NoBreachData, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        gcAMLBreachAction.DataSource = dtBreach
        GridView1.BestFitColumns()

        lblStatus.Text = "Initialize Mode"
        lblStatus.ForeColor = Color.Green

        ' Everything stays locked until a grid row is double-clicked, so the Edit and New handlers
        ' can rely on the detail fields having been filled.
        BtnEdit.Enabled = False
        BtnNewRes.Enabled = False
        btnSave.Enabled = False

        txtBreachSerialCode.Enabled = False
        txtFundCode.Enabled = False
        txtResolutionNumber.Enabled = False

        dtStartDate.Enabled = False
        dtEndDate.Enabled = False

        cmbActionTaken.Enabled = False
        txtNote.Enabled = False
        btnUploadDocument.Enabled = False

        Me.ShowIcon = True
        Me.CenterToScreen()

        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Puts the form into read-only mode and enables buttons by role. In historical mode Edit is
    ''' off and only checkers or compliance users may add a resolution; otherwise only makers may
    ''' edit, while any of the three roles may add one or open attachments.
    ''' </summary>
    Private Sub GcAMLBreachAction_DoubleClick(sender As Object, e As EventArgs) Handles gcAMLBreachAction.DoubleClick
        Try
            bLiveMode = False

            lblStatus.Text = "Read Only Mode"
            lblStatus.ForeColor = Color.Red

            txtBreachSerialCode.Enabled = False
            txtFundCode.Enabled = False
            txtResolutionNumber.Enabled = False

            dtStartDate.Enabled = False
            dtEndDate.Enabled = False

            cmbActionTaken.Enabled = False
            txtNote.Enabled = False
            btnSave.Enabled = False

            If bHistoricalMode Then
                BtnEdit.Enabled = False
                BtnNewRes.Enabled = isChecker OrElse isCompliance
                btnUploadDocument.Enabled = isMaker OrElse isChecker OrElse isCompliance
            Else
                BtnEdit.Enabled = isMaker
                BtnNewRes.Enabled = isMaker OrElse isChecker OrElse isCompliance
                btnUploadDocument.Enabled = isMaker OrElse isChecker OrElse isCompliance
            End If

            ' The wait form is closed on both the success path and the catch path, so a failed
            ' load does not leave it on screen.
            ShowWaitForm(True)
            SetWaitFormText("Loading..Please Wait")

            ' GetFocusedRowCellValue returns an Object that is converted to String here; the check
            ' below skips loading when no serial code comes back.
            v_BreachSerialCode = GridView1.GetFocusedRowCellValue("BreachSerialCode")
            v_ResolutionNumber = GridView1.GetFocusedRowCellValue("ResolutionNumber")

            If Not v_BreachSerialCode Is Nothing AndAlso v_BreachSerialCode <> "" Then
                FillGroupControl(v_BreachSerialCode, v_ResolutionNumber)
            End If

            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one resolution by serial code and number and copies its first row into the detail
    ''' fields. It then loads that resolution's attachments and shows their count in the upload
    ''' button caption. When nothing matches, the fields keep whatever they showed before.
    ''' </summary>
    Public Sub FillGroupControl(ByVal v_BreachSerialCode As String, ByVal v_ResolutionNumber As String)
        Try
            Dim dtBreach As New dsSDFCompliance.AML_BreachActionDataTable
            dtBreach = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCodeNResNumber(v_BreachSerialCode, v_ResolutionNumber)

            If dtBreach.Rows.Count > 0 Then
                txtBreachSerialCode.Text = dtBreach.Rows(0)("BreachSerialCode").ToString()
                txtFundCode.Text = dtBreach.Rows(0)("qFundCode").ToString()
                txtResolutionNumber.Text = dtBreach.Rows(0)("ResolutionNumber").ToString()

                dtStartDate.EditValue = dtBreach.Rows(0)("ResolutionStartDate")
                dtEndDate.EditValue = dtBreach.Rows(0)("ResolutionCloseDate")

                cmbActionTaken.SetMyValue(dtBreach.Rows(0)("ActionTaken").ToString())
                txtNote.Text = dtBreach.Rows(0)("Note").ToString()

                ' Storing the key here is required because an edit-mode save uses it both to link
                ' new attachment rows and to reload the attachment list.
                v_qActionId = dtBreach(0).qActionID
                attachment_DT = FendarenServices.SDFComplianceService.GetAMLBreachAttachmentsByQActionId(v_qActionId)
                btnUploadDocument.Text = "Attachments (" & attachment_DT.Rows.Count.ToString() & ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Edit keeps the loaded values and only unlocks fields; CheckStatus handles the non-live
    ''' branch.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            bLiveMode = False
            CheckStatus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' New resolution: numbers the draft one past the highest existing number, so existing
    ''' resolutions 1, 2 and 3 give 4 and a breach with none gives 1. The attachment caption is
    ''' reset to zero for the empty draft.
    ''' </summary>
    Private Sub BtnNewRes_Click(sender As Object, e As EventArgs) Handles BtnNewRes.Click
        Try
            bLiveMode = True

            ' CheckStatus sets BtnEdit back to disabled in live mode, so it ends up off while a
            ' new resolution is being drafted.
            BtnEdit.Enabled = True

            Dim v_ReadCounter As Integer = 0

            '' Load All Existing Resolutions ''
            Dim dtBreach As New dsSDFCompliance.AML_BreachActionDataTable
            ' BtnNewRes is enabled only by the double-click handler, so by now the serial code
            ' field has been filled from a loaded resolution.
            dtBreach = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(txtBreachSerialCode.EditValue.ToString)
            txtResolutionNumber.EditValue = GetMaxResolutionNumber(dtBreach) + 1
            btnUploadDocument.Text = "Attachments (" & v_ReadCounter.ToString() & ")"

            CheckStatus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' In live mode the fields are cleared and the start date defaults to now. In edit mode the
    ''' loaded values stay. In both modes close date and action taken open only to makers outside
    ''' historical mode, while note, upload and save open to any of the three roles.
    ''' </summary>
    Private Sub CheckStatus()
        Try
            If bLiveMode Then
                lblStatus.Text = "Adding New Resolution"
                lblStatus.ForeColor = Color.Red

                BtnEdit.Enabled = False

                txtBreachSerialCode.Enabled = False
                txtFundCode.Enabled = False
                txtResolutionNumber.Enabled = False

                dtStartDate.DateTime = UtilityService.g_dtSysNow
                dtStartDate.Enabled = False

                ' The far-future date used as the open-ended close date matches the one
                ' InitGroupControl and the save path write.
                dtEndDate.DateTime = CDate("1-JAN-3000")
                cmbActionTaken.Text = ""
                txtNote.Text = ""

                dtEndDate.Enabled = isMaker AndAlso Not bHistoricalMode
                cmbActionTaken.Enabled = isMaker AndAlso Not bHistoricalMode
                txtNote.Enabled = isMaker OrElse isChecker OrElse isCompliance
                btnUploadDocument.Enabled = isMaker OrElse isChecker OrElse isCompliance
                btnSave.Enabled = isMaker OrElse isChecker OrElse isCompliance
            Else
                lblStatus.Text = "Editing Current Resolution"
                lblStatus.ForeColor = Color.Blue

                txtBreachSerialCode.Enabled = False
                txtFundCode.Enabled = False
                txtResolutionNumber.Enabled = False
                dtStartDate.Enabled = False

                dtEndDate.Enabled = isMaker AndAlso Not bHistoricalMode
                cmbActionTaken.Enabled = isMaker AndAlso Not bHistoricalMode
                txtNote.Enabled = isMaker OrElse isChecker OrElse isCompliance
                btnUploadDocument.Enabled = isMaker OrElse isChecker OrElse isCompliance
                btnSave.Enabled = isMaker OrElse isChecker OrElse isCompliance
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the attachment dialog on whichever table matches the mode and passes whether saving is
    ''' currently allowed. The caption counts only rows not marked Deleted, because deleted rows
    ''' stay in a DataTable until changes are accepted. For example, three loaded rows with one
    ''' deleted show "Attachments (2)".
    ''' </summary>
    Private Sub btnUploadDocument_Click(sender As Object, e As EventArgs) Handles btnUploadDocument.Click
        Try
            If bLiveMode Then
                ' Any attachments picked in an earlier live-mode opening are discarded here before
                ' the dialog opens again.
                attachment_DTNewResolution.Clear()
                Dim result = FormRAAMLBreachAttachment.ShowAttachmentDialog(Me, attachment_DTNewResolution, btnSave.Enabled)
                If result = DialogResult.OK OrElse result = DialogResult.Cancel OrElse result = DialogResult.None Then
                    btnUploadDocument.Text = "Attachments (" & attachment_DTNewResolution.Rows.Cast(Of DataRow)().Count(Function(r) r.RowState <> DataRowState.Deleted).ToString() & ")"
                End If
            Else
                Dim result = FormRAAMLBreachAttachment.ShowAttachmentDialog(Me, attachment_DT, btnSave.Enabled)
                If result = DialogResult.OK OrElse result = DialogResult.Cancel OrElse result = DialogResult.None Then
                    btnUploadDocument.Text = "Attachments (" & attachment_DT.Rows.Cast(Of DataRow)().Count(Function(r) r.RowState <> DataRowState.Deleted).ToString() & ")"
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' All service writes run inside one TransactionScope, and Complete is reached only after every
    ''' step succeeds. If any step throws, the scope is disposed without completing and the catch
    ''' passes the error to the presentation policy.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim sDoneMessage As String = ""
            Using ts As New TransactionScope
                If bLiveMode Then
                    Dim dtAll As New dsSDFCompliance.AML_BreachActionDataTable
                    ' Existing rows are reloaded because the new row copies BreachScore,
                    ' CustomerID, ClientName, qBreachCode and, in historical mode, ArchiveDate
                    ' from the first of them, so at least one resolution must already exist.
                    dtAll = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(txtBreachSerialCode.EditValue.ToString)

                    Dim dtNew As dsSDFCompliance.AML_BreachActionRow = dtAll.NewRow()

                    dtNew.BreachSerialCode = IIf(txtBreachSerialCode.EditValue Is Nothing, "", txtBreachSerialCode.EditValue)
                    dtNew.ResolutionNumber = IIf(txtResolutionNumber.EditValue Is Nothing, "", txtResolutionNumber.EditValue)
                    dtNew.qFundCode = IIf(txtFundCode.EditValue Is Nothing, "", txtFundCode.EditValue)
                    dtNew.qStockCode = ""
                    dtNew.ResolutionStartDate = IIf(dtStartDate.EditValue Is Nothing, "", dtStartDate.EditValue)
                    dtNew.BreachScore = dtAll(0).BreachScore
                    dtNew.ResolutionCloseDate = IIf(dtEndDate.EditValue Is Nothing, "", dtEndDate.EditValue)
                    dtNew.ActionTaken = IIf(cmbActionTaken.EditValue Is Nothing, "", cmbActionTaken.EditValue)
                    dtNew.Note = IIf(txtNote.EditValue Is Nothing, "", txtNote.EditValue)
                    dtNew.DocumentPath = ""

                    ' bHistoricalMode controls whether a record is historical by setting ArchiveFlag and ArchiveDate.  
                    If bHistoricalMode Then
                        dtNew.ArchiveFlag = True
                        dtNew.ArchiveDate = dtAll(0).ArchiveDate
                    Else
                        dtNew.ArchiveFlag = False
                        dtNew.ArchiveDate = CDate("1-JAN-3000")
                    End If

                    dtNew.KeyInDate = UtilityService.g_dtSysNow
                    dtNew.KeyInBy = SecurityManager.CurrentUser.U_ID

                    dtNew.CustomerID = dtAll(0).CustomerID
                    dtNew.ClientName = dtAll(0).ClientName
                    dtNew.qBreachCode = dtAll(0).qBreachCode

                    ' The table is sent whole, with the new row in Added state alongside the
                    ' loaded rows.
                    dtAll.Rows.Add(dtNew)
                    FendarenServices.SDFComplianceService.UpdateAMLBreachAction(dtAll)

                    ' The new resolution is read back by serial code and number to obtain the
                    ' qActionID assigned on insert, which the attachments need.
                    Dim dtLatest As New dsSDFCompliance.AML_BreachActionDataTable
                    dtLatest = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCodeNResNumber(dtNew.BreachSerialCode, dtNew.ResolutionNumber)
                    v_qActionId = dtLatest(0).qActionID

                    ' Rows with qActionId 0 were added in the dialog and are not yet linked.
                    ' Deleted rows are skipped because reading a field of a deleted DataRow
                    ' throws.
                    For iCtr = 0 To attachment_DTNewResolution.Rows.Count - 1
                        If (CType(attachment_DTNewResolution(iCtr), DataRow).RowState() <> DataRowState.Deleted) AndAlso (attachment_DTNewResolution(iCtr).qActionId = 0) Then 'getting inserted rows
                            attachment_DTNewResolution((iCtr)).qActionId = v_qActionId
                        End If
                    Next

                    FendarenServices.SDFComplianceService.UpdateAMLBreachAttachments(attachment_DTNewResolution)

                    sDoneMessage = "New Resolution has been created successfully."

                    ' Reloading by the new key replaces the draft table with the stored
                    ' attachments, so the caption reflects what was actually saved.
                    attachment_DTNewResolution = FendarenServices.SDFComplianceService.GetAMLBreachAttachmentsByQActionId(v_qActionId)
                    btnUploadDocument.Text = "Attachments (" & attachment_DTNewResolution.Rows.Count().ToString() & ")"
                Else
                    ' Edit path: the stored row is re-fetched and overwritten from the fields, and
                    ' the key-in user and time are restamped on each save.
                    Dim dtNew As New dsSDFCompliance.AML_BreachActionDataTable
                    dtNew = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCodeNResNumber(txtBreachSerialCode.EditValue.ToString, txtResolutionNumber.EditValue.ToString)

                    If dtNew.Rows.Count > 0 Then
                        dtNew(0).BreachSerialCode = IIf(txtBreachSerialCode.EditValue Is Nothing, "", txtBreachSerialCode.EditValue)
                        dtNew(0).ResolutionNumber = IIf(txtResolutionNumber.EditValue Is Nothing, "", txtResolutionNumber.EditValue)
                        dtNew(0).qFundCode = IIf(txtFundCode.EditValue Is Nothing, "", txtFundCode.EditValue)
                        dtNew(0).qStockCode = ""
                        dtNew(0).ResolutionStartDate = IIf(dtStartDate.EditValue Is Nothing, "", dtStartDate.EditValue)
                        dtNew(0).BreachScore = dtNew(0).BreachScore
                        dtNew(0).ResolutionCloseDate = IIf(dtEndDate.EditValue Is Nothing, "", dtEndDate.EditValue)
                        dtNew(0).ActionTaken = IIf(cmbActionTaken.EditValue Is Nothing, "", cmbActionTaken.EditValue)
                        dtNew(0).Note = IIf(txtNote.EditValue Is Nothing, "", txtNote.EditValue)

                        dtNew(0).DocumentPath = ""

                        ' In historical mode the stored archive flag and date are left as they
                        ' were.
                        If Not bHistoricalMode Then
                            dtNew(0).ArchiveFlag = False
                            dtNew(0).ArchiveDate = CDate("1-JAN-3000")
                        End If

                        dtNew(0).KeyInDate = UtilityService.g_dtSysNow
                        dtNew(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                        dtNew(0).CustomerID = dtNew(0).CustomerID
                        dtNew(0).ClientName = dtNew(0).ClientName
                        dtNew(0).qBreachCode = dtNew(0).qBreachCode

                        FendarenServices.SDFComplianceService.UpdateAMLBreachAction(dtNew)
                    End If

                    ' New attachment rows are linked to the resolution loaded by FillGroupControl,
                    ' through v_qActionId.
                    For iCtr = 0 To attachment_DT.Rows.Count - 1
                        If (CType(attachment_DT(iCtr), DataRow).RowState() <> DataRowState.Deleted) AndAlso (attachment_DT(iCtr).qActionId = 0) Then 'getting inserted rows
                            attachment_DT((iCtr)).qActionId = v_qActionId
                        End If
                    Next

                    FendarenServices.SDFComplianceService.UpdateAMLBreachAttachments(attachment_DT)

                    sDoneMessage = "Resolution has been updated successfully."

                    attachment_DT = FendarenServices.SDFComplianceService.GetAMLBreachAttachmentsByQActionId(v_qActionId)
                    btnUploadDocument.Text = "Attachments (" & attachment_DT.Rows.Count.ToString() & ")"
                End If

                ts.Complete()
            End Using
            ' Success is told only once the scope has committed.
            MessageBox.Show(sDoneMessage, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The grid is refreshed from the service after the commit, then InitGroupControl
            ' clears and locks the detail fields until the next double-click.
            gcAMLBreachAction.DataSource = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(txtBreachSerialCode.EditValue.ToString)

            InitGroupControl()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' DataTable.Compute returns DBNull when the table has no rows, which becomes 0, so the first
    ''' resolution is numbered 1 by the caller.
    ''' </summary>
    Private Function GetMaxResolutionNumber(ByVal dt As DataTable) As Integer

        Dim result = dt.Compute("MAX(ResolutionNumber)", "")
        If result Is DBNull.Value Then
            Return 0
        End If

        Return Convert.ToInt32(result)
    End Function

    ''' <summary>
    ''' True closes any open wait form and then opens a new one, so at most one is ever open; False
    ''' only closes it. CloseForm(False) does not throw when none is showing.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        ' Make sure the wait form is no longer showing
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The description always gets " Please wait..." appended, so the default empty argument shows
    ''' just that phrase.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Labels mix fixed English text with MYLanguage resources; the captions set here are later
    ''' replaced by mode and attachment-count text.
    ''' </summary>
    Private Sub ApplyUIText()
        lblCurrentEntryMode.Text = "Current Screen Mode:"
        lblBreachSerialCode.Text = "Breach Serial Code:"
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblResolutionNumber.Text = "Resolution Number:"
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = "Close Date:"
        lblActionTaken.Text = "Action Taken:"
        lblNote.Text = MYLanguage.Lbl_Remarks
        lblUpload.Text = "Upload Document:"

        lblTip.Text = "(Double Click on the record to view/edit details)"

        BtnEdit.Text = "Edit Current Resolution"
        BtnNewRes.Text = "Add New Resolution"

        btnUploadDocument.Text = "Upload"
        btnSave.Text = MYLanguage.Btn_Save

        Me.Text = "Form AML Breach Action Details"
        GroupControl1.Text = "AML Breach Action Details"

        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        BtnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        BtnNewRes.SuperTip = GetSuperTips("Add New Resolution", "Click to add a new resolution for the selected breach.")
        btnUploadDocument.SuperTip = GetSuperTips("Upload Document", "Click to upload or manage attachments related to this breach action.")
    End Sub

    ''' <summary>
    ''' Each role is looked up separately for the current user, so one user can hold several roles,
    ''' and the enable rules combine them with OrElse.
    ''' </summary>
    Private Sub InitRoles()
        isMaker = FendarenServiceRef.FendarenServices.SecurityService.GetDataByUserID_RoleID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "AMLMaker")
        isChecker = FendarenServiceRef.FendarenServices.SecurityService.GetDataByUserID_RoleID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "AMLChecker")
        isCompliance = FendarenServiceRef.FendarenServices.SecurityService.GetDataByUserID_RoleID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "AMLCompliance")
    End Sub

    ''' <summary>
    ''' Returns the form to its post-load state: fields are cleared, dates reset to now and the
    ''' far-future close date, the caption is zeroed, and the inputs, Edit, New and Upload are
    ''' disabled.
    ''' </summary>
    Private Sub InitGroupControl()
        Dim v_ReadCounter As Integer = 0 ' reset to zero on init mode

        lblStatus.Text = "Initialize Mode"
        lblStatus.ForeColor = Color.Green

        txtBreachSerialCode.Text = ""
        txtFundCode.Text = ""
        txtResolutionNumber.Text = ""
        dtStartDate.DateTime = UtilityService.g_dtSysNow
        dtEndDate.DateTime = CDate("1-JAN-3000")
        cmbActionTaken.Text = ""
        txtNote.Text = ""

        btnUploadDocument.Text = "Attachments (" & v_ReadCounter.ToString() & ")"

        BtnEdit.Enabled = False
        BtnNewRes.Enabled = False
        txtBreachSerialCode.Enabled = False
        txtFundCode.Enabled = False
        txtResolutionNumber.Enabled = False
        dtStartDate.Enabled = False
        dtEndDate.Enabled = False
        cmbActionTaken.Enabled = False
        txtNote.Enabled = False
        btnUploadDocument.Enabled = False
    End Sub

#Region "LookupEdit"
    ''' <summary>
    ''' Dispatches on the control's Name; only cmbActionTaken is handled, loading the AMLACTIONTAKEN
    ''' lookup list, optionally narrowed by v_sKey. Any other combo is left unchanged.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbActionTaken"
                    QuickCMBLoad("AMLACTIONTAKEN", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops arrow or wheel spinning from changing the selected action.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The ellipsis button loads the list on demand and opens it. The plus button opens the
    ''' attribute maintenance dialog for the AMLActionTaken code. The sender is used late-bound.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                If sender.Name = "cmbActionTaken" Then
                    Dim frm As New FormRAAMLAttributeSdf
                    frm.SetAttriCode("AMLActionTaken")
                    frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads the lookup filtered by that text and reopens the
    ''' popup.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If sender.Text IsNot Nothing Then
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If
    End Sub
#End Region

End Class
