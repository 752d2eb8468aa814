' Lets the current user delegate their transaction approval limit to another user for a date
' range, compliance asset class and company, either creating a new delegation record or editing
' one chosen by ID. Set_Parameters must run before the form loads, because Load reads the ID to
' choose between filling in a stored record and leaving the defaults. Picking an asset class or
' company calls LoadDefaultLimit, which sets the amount cap in m_DefaultLimit from the user's
' approval limit and any existing delegation, and every amount edit is clamped to that cap. Save
' checks two validation providers, asks for confirmation, writes through the compliance service
' and closes the form.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls
Imports FendarenServiceRef
Public Class FormLimitDelegateLimit
    ''' <summary>
    ''' Save acts only when this is "APPROVAL"; any other value makes Save do nothing after the
    ''' confirmation prompt.
    ''' </summary>
    Dim m_sType As String = ""
    ''' <summary>
    ''' Upper bound for the amount. It starts at 0, takes the approval limit when one is found and
    ''' no delegation already exists, and returns to 0 otherwise. An edited record's bound is at
    ''' least its stored amount.
    ''' </summary>
    Dim m_DefaultLimit As Double = 0
    ''' <summary>
    ''' Filled by Initial from GetBoBizDate(0, 0); used as the default for both date pickers.
    ''' </summary>
    Dim m_BizDat As Date
    ''' <summary>
    ''' Filled by Initial from GetBoBizDate(0, -1); used as the minimum for both date pickers.
    ''' </summary>
    Dim m_LastBizDate As Date
    ''' <summary>
    ''' Empty means a new record; a non-empty ID makes both Load and Save work on the stored record
    ''' with that ID.
    ''' </summary>
    Dim m_DELID As String = ""
    ''' <summary>
    ''' Stores the values unchecked; they must be set before the form is shown, since Load reads
    ''' m_DELID.
    ''' </summary>
    Public Sub Set_Parameters(v_sType As String, v_sDELID As String)
        m_sType = v_sType
        m_DELID = v_sDELID
    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Both lookup combos share one pair of handlers, so the ellipsis button and typed text
        ' both fill the list through LoadCMB, which chooses the source by control name.
        AddHandler CmbUser.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCompany.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbUser.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbCompany.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_LimitDelegation
        LblTitle.Text = MYLanguage.Str_TransactionApprovalLimitDelegation
        GrpLimitDelegation.Text = MYLanguage.Str_DelegationDetails
        BtnSave.Text = MYLanguage.Btn_Save

        LblUser.Text = MYLanguage.Lbl_ToUser
        LblStartDate.Text = MYLanguage.Lbl_StartDate
        LblEndDate.Text = MYLanguage.Lbl_EndDate
        LblDelegationAmt.Text = MYLanguage.Lbl_Amount
        LblCAClass.Text = MYLanguage.Lbl_ComplianceAssetClass
        LblCompanyID.Text = MYLanguage.Lbl_CompanyId
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbUser.SuperTip = GetSuperTips(MYLanguage.Stt_UserID, MYLanguage.Stc_UserID)
        CmbCAClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
        CmbCompany.SuperTip = GetSuperTips(MYLanguage.Stt_CompanyId, MYLanguage.Stc_CompanyId)
        DtStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        DtEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        TxtLimit.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_DelegateLimitAmt)

    End Sub

    ''' <summary>
    ''' Only the ellipsis button loads the list, with no key; sender is a late-bound Object, so
    ''' ShowPopup is resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' When the typed text is not in the list, the list is reloaded with that text as the key and
    ''' then opened; empty text skips the reload, since VB compares Nothing as equal to an empty
    ''' string.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, CType(sender.text, String))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' UCase makes the match on the control name case-insensitive; any other name matches
            ' no case and loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBUSER"
                    QuickCMBLoad("USERSDF", v_ObjCmb, v_sKey)
                Case Is = "CMBCOMPANY"
                    QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Initial runs first so the dates have defaults and minimums; for an edit, the stored record
    ''' then overwrites every field.
    ''' </summary>
    Private Sub FormLimitDelegateLimit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initial()
            If m_DELID.Length > 0 Then
                Dim v_dtLimit_Delegation As FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable
                v_dtLimit_Delegation = New FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable()
                v_dtLimit_Delegation = FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByID(m_DELID)
                ' If no record has this ID, the form keeps the defaults from Initial.
                If v_dtLimit_Delegation.Rows.Count > 0 Then
                    CmbUser.SetMyValue(v_dtLimit_Delegation(0).ToUser)
                    DtStartDate.DateTime = v_dtLimit_Delegation(0).StartDate
                    DtEndDate.DateTime = v_dtLimit_Delegation(0).EndDate
                    CmbCAClass.SelectedText = v_dtLimit_Delegation(0).ComplianceAssetClass
                    CmbCompany.SetMyValue(v_dtLimit_Delegation(0).qCompanyID)
                    ' The combo edits above can fire LoadDefaultLimit, which may lower the cap;
                    ' raising it to at least the stored amount keeps the next line from being
                    ' clamped. Example: cap 0 because a delegation already exists, stored amount
                    ' 5000, so the cap becomes 5000 and the box shows 5000.
                    If m_DefaultLimit < v_dtLimit_Delegation(0).DelegationAmt Then m_DefaultLimit = v_dtLimit_Delegation(0).DelegationAmt
                    TxtLimit.Text = v_dtLimit_Delegation(0).DelegationAmt
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' And, unlike AndAlso, evaluates both validators, so both providers mark their errors
            ' even when the first fails.
            If DvpSave.Validate() And DvpDate.Validate = True Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Select Case m_sType
                        Case "APPROVAL"
                            Dim v_dtLimit_Delegation As FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable
                            v_dtLimit_Delegation = New FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable()
                            ' The edit path reads the record again by ID and overwrites only the
                            ' editable fields and the key-in stamp; FromUser, TypeOfLimit and the
                            ' ID stay as stored. If the record is gone, nothing is saved and the
                            ' form stays open.
                            If m_DELID.Length > 0 Then
                                v_dtLimit_Delegation = FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByID(m_DELID)
                                If v_dtLimit_Delegation.Rows.Count > 0 Then
                                    v_dtLimit_Delegation(0).ToUser = CmbUser.Text
                                    v_dtLimit_Delegation(0).StartDate = DtStartDate.DateTime.Date
                                    v_dtLimit_Delegation(0).EndDate = DtEndDate.DateTime.Date
                                    v_dtLimit_Delegation(0).ComplianceAssetClass = CmbCAClass.Text
                                    v_dtLimit_Delegation(0).qCompanyID = CmbCompany.Text
                                    v_dtLimit_Delegation(0).DelegationAmt = TxtLimit.Text
                                    v_dtLimit_Delegation(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                    v_dtLimit_Delegation(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                    FendarenServices.SDFComplianceService.Update_Limit_DelegationHst(v_dtLimit_Delegation)
                                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.Close()
                                End If
                            Else
                                ' For a new record, any existing row from this user to the chosen
                                ' user for the same type, asset class, start date and company
                                ' blocks the save.
                                v_dtLimit_Delegation = FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByExistRecordCheck(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, CmbUser.Text, "APPROVAL", CmbCAClass.Text, DtStartDate.DateTime.Date, CmbCompany.Text)
                                If v_dtLimit_Delegation.Rows.Count > 0 Then
                                    MessageBox.Show(MYLanguage.Str_DelegationExistForPeriod, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Else
                                    Dim v_drLimit_Delegation As FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstRow
                                    ' The row comes from the table returned by the check, which
                                    ' has no rows on this branch, so the new row fits that table's
                                    ' schema; its ID is a run number drawn for "DEL".
                                    v_drLimit_Delegation = v_dtLimit_Delegation.New_Limit_DelegationHstRow
                                    v_drLimit_Delegation.qDELID = FendarenServices.UtilityService.GetFendarenRunNo("DEL")
                                    v_drLimit_Delegation.ComplianceAssetClass = CmbCAClass.Text
                                    v_drLimit_Delegation.qCompanyID = CmbCompany.Text
                                    v_drLimit_Delegation.TypeOfLimit = "APPROVAL"
                                    v_drLimit_Delegation.StartDate = DtStartDate.DateTime.Date
                                    v_drLimit_Delegation.EndDate = DtEndDate.DateTime.Date
                                    v_drLimit_Delegation.FromUser = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                    v_drLimit_Delegation.ToUser = CmbUser.Text
                                    v_drLimit_Delegation.DelegationAmt = CDbl(TxtLimit.Text)
                                    ' A new delegation always starts as not reversed.
                                    v_drLimit_Delegation.ReversalFlag = False
                                    v_drLimit_Delegation.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                    v_drLimit_Delegation.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                    v_dtLimit_Delegation.Rows.Add(v_drLimit_Delegation)
                                    FendarenServices.SDFComplianceService.Update_Limit_DelegationHst(v_dtLimit_Delegation)
                                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.Close()
                                End If
                            End If

                    End Select
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbCAClass_EditValueChanged(sender As Object, e As EventArgs)
        Try
            LoadDefaultLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' This handler is the one wired to the asset class combo by Handles.
    ''' </summary>
    Private Sub CmbCAClass_EditValueChanged_1(sender As Object, e As EventArgs) Handles CmbCAClass.EditValueChanged
        Try
            LoadDefaultLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A company change recomputes the cap the same way as an asset class change.
    ''' </summary>
    Private Sub CmbCompany_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCompany.EditValueChanged
        Try
            LoadDefaultLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtLimit_EditValueChanged(sender As Object, e As EventArgs) Handles TxtLimit.EditValueChanged
        Try
            ' The text is converted to Double for the comparison. Example: cap 10000 and input
            ' 12000 show the error and reset the box to 10000; that reset fires this handler
            ' again, but 10000 is not above 10000, so it stops there. Text that cannot be
            ' converted throws, and the exception goes to the policy below.
            If TxtLimit.Text > m_DefaultLimit Then
                MessageBox.Show(MYLanguage.Str_DelegationAmtCannotMoreThanApprovalLimit, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtLimit.Text = m_DefaultLimit
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Both pickers start at the current business date and cannot be set below m_LastBizDate.
    ''' </summary>
    Private Sub Initial()
        Try
            m_BizDat = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            m_LastBizDate = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            DtStartDate.DateTime = m_BizDat
            DtStartDate.Properties.MinValue = m_LastBizDate
            DtEndDate.DateTime = m_BizDat
            DtEndDate.Properties.MinValue = m_LastBizDate

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub LoadDefaultLimit()
        Try
            ' Until both asset class and company have text, the cap and the amount keep their
            ' current values. And evaluates both lengths.
            If CmbCAClass.Text.Length > 0 And CmbCompany.Text.Length > 0 Then
                Dim v_dtLimit_ApprovalLimit As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
                v_dtLimit_ApprovalLimit = New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable()
                ' The approval limit is looked up for the logged-in user, not for the target user,
                ' and only its first row is used.
                v_dtLimit_ApprovalLimit = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, CmbCompany.Text)
                If v_dtLimit_ApprovalLimit.Rows.Count > 0 Then
                    Dim v_blnLimitDetected As Boolean
                    ' The check uses the start date as it stands when the class or company
                    ' changes.
                    v_blnLimitDetected = FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByFromUserCAClassCompanyDate(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, CmbCompany.Text, DtStartDate.DateTime.Date)
                    ' An existing delegation from this user for the class and company sets the cap
                    ' to 0, so no amount above 0 can be entered.
                    If v_blnLimitDetected = True Then
                        m_DefaultLimit = 0
                        TxtLimit.Text = 0
                    Else
                        ' The cap must be set before the text, because writing TxtLimit.Text fires
                        ' TxtLimit_EditValueChanged, which compares against m_DefaultLimit; in
                        ' this order the value equals the cap and no warning appears.
                        m_DefaultLimit = v_dtLimit_ApprovalLimit(0).ApprovalLimit
                        TxtLimit.Text = m_DefaultLimit
                    End If
                Else
                    ' With no approval limit for this class and company, the cap and the amount
                    ' both become 0.
                    m_DefaultLimit = 0
                    TxtLimit.Text = 0
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
