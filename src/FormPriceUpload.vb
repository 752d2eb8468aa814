' Loads one price-upload source record into a form for editing, or creates a new one when no key
' is supplied. A caller may pass the record's key (function name, path, cycle, process) through
' SetValues before the form loads. Load then fetches that row and fills the controls, and a
' nonempty function name is what marks edit mode. Saving validates and asks for confirmation. It
' then either checks the entered key for a duplicate and inserts a new row, or changes the row
' already held in DTPriceUpload, sending the table back through UpdatePriceUploadSdf. Combo
' selected indexes are stored directly as the record's integer field values.
Imports FendarenServiceRef

Public Class FormPriceUpload
    ''' <summary>
    ''' An empty value means new-record mode for both Load and BtnSave_Click, so it stays empty
    ''' unless SetValues sets it.
    ''' </summary>
    Private m_strFunctionName As String = ""
    Private m_strPath As String = ""
    Private m_iCycle As Integer = 0
    Private m_iProcess As Integer = 0
    ''' <summary>
    ''' Shared between Load and save: in edit mode the row fetched in Load is the one changed and
    ''' written back. In new mode the table comes from the duplicate check.
    ''' </summary>
    Private DTPriceUpload As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.aaAAAPriceUploadSdfDataTable
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Replaces combo item texts by index rather than adding items, so each combo must already hold
    ''' that many items. Positions stay fixed, so a stored code still selects the same entry, e.g.
    ''' process 2 is the third item.
    ''' </summary>
    Private Sub ApplyUIText()

        LabelControl6.Text = MainMdl.MYLanguage.Lbl_FunctionName
        LabelControl1.Text = MainMdl.MYLanguage.Lbl_UploadPath
        LabelControl2.Text = MainMdl.MYLanguage.Lbl_Cycle
        LabelControl3.Text = MainMdl.MYLanguage.Lbl_Process
        LabelControl5.Text = MainMdl.MYLanguage.Lbl_Sequence
        LabelControl7.Text = MainMdl.MYLanguage.Lbl_UseFlag
        LabelControl4.Text = MainMdl.MYLanguage.Lbl_Active

        btnSave.Text = MainMdl.MYLanguage.Btn_Save

        grpPriceUpload.Text = MainMdl.MYLanguage.Hdr_PriceUploadInformation
        LblTitle.Text = MainMdl.MYLanguage.Hdr_PriceUploadSource
        Me.Text = MainMdl.MYLanguage.Hdr_PriceUploadSource

        'tooltips
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)
        txtFunctionName.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_FunctionName, MainMdl.MYLanguage.Stc_FunctionName)
        txtPath.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_UploadPath, MainMdl.MYLanguage.Stc_UploadPath)
        cmbCycle.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Cycle, MainMdl.MYLanguage.Stc_Cycle)
        cmbProcess.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Process, MainMdl.MYLanguage.Stc_Process)
        cmbSequence.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Sequence, MainMdl.MYLanguage.Stc_Sequence)
        cmbUseFlag.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_UseFlag, MainMdl.MYLanguage.Stc_UseFlag)
        cmbActive.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Active, MainMdl.MYLanguage.Stc_Active)

        'load value
        cmbCycle.Properties.Items(0) = MainMdl.MYLanguage.Str_0Cycle1
        cmbCycle.Properties.Items(1) = MainMdl.MYLanguage.Str_1Cycle2
        cmbProcess.Properties.Items(0) = MainMdl.MYLanguage.Str_0Abort
        cmbProcess.Properties.Items(1) = MainMdl.MYLanguage.Str_1SkipThisProcessAndContinue
        cmbProcess.Properties.Items(2) = MainMdl.MYLanguage.Str_2SkillAllProcess
        cmbActive.Properties.Items(0) = MainMdl.MYLanguage.Str_0Active
        cmbActive.Properties.Items(1) = MainMdl.MYLanguage.Str_1Inactive

    End Sub
    ''' <summary>
    ''' Must run before the form is shown, because Load reads these fields to decide whether to
    ''' fetch an existing record.
    ''' </summary>
    Public Sub SetValues(ByVal v_strFunctionName As String, ByVal v_strPath As String, ByVal v_iCycle As Integer, ByVal v_iProcess As Integer)

        Try

            m_strFunctionName = v_strFunctionName
            m_strPath = v_strPath
            m_iCycle = v_iCycle
            m_iProcess = v_iProcess

        Catch ex As Exception
            ' HandleException returns True when the named policy asks for a rethrow. A bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub FormPriceUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' With no function name the lookup is skipped, and the controls keep their designer
            ' defaults for a new entry.
            If m_strFunctionName <> "" Then
                DTPriceUpload = FendarenServices.SDFSODEODService.GetPriceUploadByPks(m_strFunctionName, m_strPath, m_iCycle, m_iProcess)
                ' No matching row leaves the controls empty. Save then stops with a not-found
                ' message because DTPriceUpload has no rows.
                If DTPriceUpload.Rows.Count > 0 Then
                    txtFunctionName.EditValue = DTPriceUpload(0).qFunctionName
                    txtPath.EditValue = DTPriceUpload(0).Path
                    ' Stored integers are used as item positions, e.g. Cycle 1 selects the second
                    ' cycle entry.
                    cmbCycle.SelectedIndex = DTPriceUpload(0).Cycle
                    cmbProcess.SelectedIndex = DTPriceUpload(0).Process
                    cmbSequence.SelectedIndex = DTPriceUpload(0).Sequence
                    cmbUseFlag.SelectedIndex = DTPriceUpload(0).UseFlag
                    ' The Inactive field drives the active combo: 0 selects the active text and 1
                    ' the inactive text.
                    cmbActive.SelectedIndex = DTPriceUpload(0).Inactive
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try

            ' Failing the validation provider's rules ends the click before the confirmation
            ' prompt, so nothing is saved.
            If Not dvpPriceUpload.Validate Then Exit Sub

            If MessageBox.Show(MYLanguage.Str_ConfirmSavePriceUploadSource, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If m_strFunctionName = "" Then
                    ' The key is built from the entered values so an existing record with the same
                    ' key blocks the insert.
                    DTPriceUpload = FendarenServices.SDFSODEODService.GetPriceUploadByPks(txtFunctionName.EditValue.ToString, txtPath.EditValue.ToString, cmbCycle.SelectedIndex, cmbProcess.SelectedIndex)
                    If DTPriceUpload.Rows.Count > 0 Then
                        MessageBox.Show(MYLanguage.Str_PriceUploadSourceAlreadyExistIntheSystem, MYLanguage.Str_RecordFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' The new row is built from the table returned by the lookup, so it shares its
                    ' schema. It is then added, and the whole table is sent to the service.
                    Dim DRNewPriceUpload As FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.aaAAAPriceUploadSdfRow = DTPriceUpload.NewaaAAAPriceUploadSdfRow
                    DRNewPriceUpload.qFunctionName = txtFunctionName.EditValue.ToString
                    DRNewPriceUpload.Path = txtPath.EditValue.ToString
                    DRNewPriceUpload.Cycle = cmbCycle.SelectedIndex
                    DRNewPriceUpload.Process = cmbProcess.SelectedIndex
                    DRNewPriceUpload.Sequence = cmbSequence.SelectedIndex
                    DRNewPriceUpload.UseFlag = cmbUseFlag.SelectedIndex
                    DRNewPriceUpload.Inactive = cmbActive.SelectedIndex
                    ' A fixed literal date is written here rather than the current time. Edits
                    ' leave this field untouched.
                    DRNewPriceUpload.LastUploadDate = "01/01/3000"
                    DRNewPriceUpload.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DRNewPriceUpload.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DTPriceUpload.Rows.Add(DRNewPriceUpload)
                    FendarenServices.SDFSODEODService.UpdatePriceUploadSdf(DTPriceUpload)
                    MessageBox.Show(MYLanguage.Str_NewPriceUploadSourceAdded, MYLanguage.Str_Added, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    ' Edit mode relies on the row Load fetched; if none was found, the save stops
                    ' here.
                    If DTPriceUpload.Rows.Count = 0 Then MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
                    ' The fetched row is changed in place, key columns included, and the same
                    ' table is passed back to the update call.
                    Dim DRNewPriceUpload As FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.aaAAAPriceUploadSdfRow = DTPriceUpload(0)
                    DRNewPriceUpload.qFunctionName = txtFunctionName.EditValue.ToString
                    DRNewPriceUpload.Path = txtPath.EditValue.ToString
                    DRNewPriceUpload.Cycle = cmbCycle.SelectedIndex
                    DRNewPriceUpload.Process = cmbProcess.SelectedIndex
                    DRNewPriceUpload.Sequence = cmbSequence.SelectedIndex
                    DRNewPriceUpload.UseFlag = cmbUseFlag.SelectedIndex
                    DRNewPriceUpload.Inactive = cmbActive.SelectedIndex
                    DRNewPriceUpload.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DRNewPriceUpload.KeyInBy = SecurityManager.CurrentUser.U_ID
                    FendarenServices.SDFSODEODService.UpdatePriceUploadSdf(DTPriceUpload)
                    MessageBox.Show(MYLanguage.Str_PriceUploadSourceChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
