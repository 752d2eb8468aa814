''' <summary>
''' Edits one user's transaction approval limit for a compliance asset class and company, either
''' updating a stored record or adding a new one. The caller must call Set_Parameter before the form
''' loads. When user, class and company are all non-empty, Load reads the stored record into the
''' controls and locks the class and company pickers; otherwise the pickers stay editable for a new
''' entry. The company combo fills itself from the service when its ellipsis button is pressed or
''' text is typed. Save reads the record again by the same three keys, updates or appends a row,
''' sends the table to the compliance service and closes the form.
''' </summary>
Public Class FormLimitApproval
    ''' <summary>
    ''' These three keys stay empty until Set_Parameter runs. Load and Save both treat all three
    ''' being non-empty as edit mode and anything else as insert mode.
    ''' </summary>
    Private m_sUserID As String = ""
    Private m_sCAClass As String = ""
    Private m_sCompanyID As String = ""
    ''' <summary>
    ''' Call this before the form is shown, because FormLimitApproval_Load reads these values once
    ''' to choose between editing and inserting.
    ''' </summary>
    Public Sub Set_Parameter(v_sUserID As String, v_sCAClass As String, v_sCompanyID As String)
        m_sUserID = v_sUserID
        m_sCAClass = v_sCAClass
        m_sCompanyID = v_sCompanyID
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Localized captions and tips are applied right after the designer builds the controls, so
        ' they replace the designer text.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbCompany.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCompany.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()
        Text = MYLanguage.Str_TransactionApprovalLimit
        GrpLimitTransaction.Text = MYLanguage.Str_TransactionApprovalLimitDetails
        BtnSave.Text = MYLanguage.Btn_Save
        LblCAClass.Text = MYLanguage.Lbl_ComplianceAssetClass
        LblCompany.Text = MYLanguage.Lbl_CompanyId
        LblLimit.Text = MYLanguage.Lbl_ApprovalLimit
        LblActive.Text = MYLanguage.Lbl_Active

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbCAClass.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
        CmbCompany.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyId, MYLanguage.Stc_CompanyId)
        TxtLimit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ApprovalLimit, MYLanguage.Stc_ApprovalLimit)
        ChkActive.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load, and other button kinds are ignored here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text is passed to LoadCMB as the key, so the list is reloaded with that key
            ' before the popup opens again.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased so the match ignores case, and a combo with any other name
            ' loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOMPANY"
                    ' The key is passed through unchanged, and the trailing arguments are left as
                    ' Nothing and zero.
                    ModClientUtility.QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is saved unless the validation provider passes and the user answers Yes.
            If dvpSave.Validate Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim v_dsLAL As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable


                    ' In edit mode the record is fetched again rather than reused from LoadLimit,
                    ' so the change is applied to the current server copy.
                    If m_sUserID.Length > 0 And m_sCAClass.Length > 0 And m_sCompanyID.Length > 0 Then
                        v_dsLAL = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(m_sUserID, m_sCAClass, m_sCompanyID)
                        If v_dsLAL.Rows.Count > 0 Then
                            ' Only the limit, the active flag and the audit stamp change here, and
                            ' the three keys keep their stored values.
                            v_dsLAL(0).ApprovalLimit = TxtLimit.Text
                            v_dsLAL(0).ActiveFlag = IIf(ChkActive.CheckState = CheckState.Checked, True, False)
                            v_dsLAL(0).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                            v_dsLAL(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        Else
                            ' If the record is no longer found, the user is warned and the form
                            ' stays open without saving.
                            MessageBox.Show(MYLanguage.Str_NoRecordFound, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Else
                        ' In insert mode the class and company come from the combo text, while the
                        ' user ID still comes from Set_Parameter.
                        Dim row As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfRow = v_dsLAL.New_Limit_ApprovalLimitSdfRow
                        row.qUserID = m_sUserID
                        row.ComplianceAssetClass = CmbCAClass.Text
                        row.qCompanyID = CmbCompany.Text
                        row.ApprovalLimit = TxtLimit.Text
                        row.ActiveFlag = IIf(ChkActive.CheckState = CheckState.Checked, True, False)
                        row.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        row.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        v_dsLAL.Rows.Add(row)
                    End If

                    ' Both paths send the whole table, holding either one modified row or one
                    ' added row.
                    FendarenServiceRef.FendarenServices.SDFComplianceService.Update_Limit_ApprovalLimit(v_dsLAL)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub

    Private Sub FormLimitApproval_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LblTitle.Text = "Approval Limit for User: " & m_sUserID
            If m_sUserID.Length > 0 And m_sCAClass.Length > 0 And m_sCompanyID.Length > 0 Then
                LoadLimit()
                ' The keys of an existing record are locked so Save updates the same row the form
                ' was opened for.
                CmbCAClass.Enabled = False
                CmbCompany.Enabled = False
            Else
                CmbCAClass.Enabled = True
                CmbCompany.Enabled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadLimit()
        Try
            Dim v_dsLAL As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
            v_dsLAL = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(m_sUserID, m_sCAClass, m_sCompanyID)
            If v_dsLAL.Rows.Count > 0 Then
                ' If no row matches, this block is skipped and the controls keep their designer
                ' defaults.
                CmbCAClass.SelectedText = v_dsLAL(0).ComplianceAssetClass
                CmbCompany.SetMyValue(v_dsLAL(0).qCompanyID)
                TxtLimit.Text = v_dsLAL(0).ApprovalLimit
                ChkActive.Checked = v_dsLAL(0).ActiveFlag

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then ' Rethrow exception if desired
                Throw
            End If
        End Try
    End Sub

End Class
