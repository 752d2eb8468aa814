' A dialog that edits or creates one transaction-limit record for a user, compliance asset class
' and type. Callers set the three keys through the setters before the form loads. Load fetches the
' matching row, fills the controls and locks the key combos; otherwise the form stays blank for a
' new entry. Save queries again by user plus the on-screen class and type, then updates the
' returned row or appends a new one, and sends the table back through the compliance service.
' Exceptions in the handlers go to the presentation exception policy, which decides whether to
' rethrow.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance
Imports FendarenControls

Public Class FormLimitTransaction

    ''' <summary>
    ''' Key supplied by the caller. Load fetches a record only when this field, the user and the
    ''' type are all non-empty. Save compares it with the on-screen class to decide whether to run
    ''' the existence check first.
    ''' </summary>
    Dim M_ComplianceAssetClass As String = ""
    Dim M_UserID As String = ""
    Dim M_Type As String = ""
    ''' <summary>
    ''' These setters must run before the form's Load event, because Load reads the three fields to
    ''' decide whether to fetch an existing record.
    ''' </summary>
    Sub Set_UserID(ByVal v_sUserID As String)
        M_UserID = v_sUserID
    End Sub
    Sub Set_ComplianceAssetClass(ByVal v_sComplianceAssetClass As String)
        M_ComplianceAssetClass = v_sComplianceAssetClass
    End Sub
    Sub Set_Type(ByVal v_sType As String)
        M_Type = v_sType
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the captions and tooltips are written onto
        ' controls that exist only once the designer code has built them.
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CType(CmbComplianceAssetClass, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CType(CmbComplianceAssetClass, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()


        Me.Text = MYLanguage.Str_TransactionLimit
        GrpLimitTransaction.Text = MYLanguage.Str_TransactionLimitDetails

        BtnSave.Text = MYLanguage.Btn_Save

        lblCmbComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
        lblTransactionLimit.Text = MYLanguage.Lbl_TransactionLimit
        lblActive.Text = MYLanguage.Lbl_Active
        lblThreshold.Text = MYLanguage.Lbl_Threshold
        lblAdditionalLimit.Text = MYLanguage.Lbl_AdditionalLimit
        lblType.Text = MYLanguage.Lbl_Type
        lblCheckLevel.Text = MYLanguage.Lbl_CheckLevel

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        CmbComplianceAssetClass.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
        TxtTransactionLimit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TransactionLimit, MYLanguage.Stc_TransactionLimit)
        ChkActive.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
        TxtThreshold.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Threshold, MYLanguage.Stc_Threshold)
        TxtAdditionalLimit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AdditionalLimit, MYLanguage.Stc_AdditionalLimit)
        CmbType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Type, MYLanguage.Stc_Type)
        CmbCheckLevel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CheckLevel, MYLanguage.Stc_CheckLevel)
    End Sub
#Region "LoadComboBox"
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow triggers a load; other buttons on the editor are ignored.
            ' The sender is late-bound, so ShowPopup is resolved at run time.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing with Nothing treats it as an empty string, so blank text skips the reload.
            ' Otherwise the list is reloaded filtered by what the user typed and reopened.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Dispatches on the upper-cased control name. Only the compliance asset class combo is
            ' handled; any other sender falls through and loads nothing. A Nothing key loads the
            ' unfiltered list.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOMPLIANCEASSETCLASS"
                    QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
    Private Sub FormLimitTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' All three keys must be non-empty to look up a record. Otherwise the form opens for a
            ' new entry titled with the user only.
            If M_ComplianceAssetClass <> "" And M_UserID <> "" And M_Type <> "" Then
                LblTitle.Text = MYLanguage.Str_TransactionLimitFor & M_UserID & " - " & M_ComplianceAssetClass
                Dim dtLimitTransactionLimit As New dsSDFCompliance._Limit_TransactionLimitSdfDataTable
                dtLimitTransactionLimit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(M_UserID, M_ComplianceAssetClass, M_Type)
                ' When no row matches, the controls keep their designer defaults and the key
                ' combos stay editable.
                If dtLimitTransactionLimit.Rows.Count > 0 Then
                    CmbComplianceAssetClass.SetMyValue(dtLimitTransactionLimit(0).ComplianceAssetClass)
                    ' The class and type form the record's key with the user, so they are locked
                    ' while an existing record is edited.
                    CmbComplianceAssetClass.Enabled = False
                    CmbType.Enabled = False
                    TxtTransactionLimit.Text = dtLimitTransactionLimit(0).TransactionLimit
                    CmbType.EditValue = dtLimitTransactionLimit(0).Type
                    TxtThreshold.Text = dtLimitTransactionLimit(0).Threshold
                    TxtAdditionalLimit.Text = dtLimitTransactionLimit(0).AdditionalLimit
                    If dtLimitTransactionLimit(0).ActiveFlag = True Then
                        ChkActive.CheckState = CheckState.Checked
                    Else
                        ChkActive.CheckState = CheckState.Unchecked
                    End If
                    ' The stored check level is used directly as a list index. Setting it raises
                    ' SelectedIndexChanged, which fills the description label. It also runs after
                    ' the class is set, so the stored threshold and level replace any values the
                    ' class change handler forced.
                    CmbCheckLevel.SelectedIndex = dtLimitTransactionLimit(0).CheckLevel
                End If
            Else
                LblTitle.Text = MYLanguage.Str_TransactionLimitFor & M_UserID
                LblCheckLevelDesc.Text = ""
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is queried or saved unless the validation provider accepts every bound
            ' control.
            If DvpSave.Validate() Then
                Dim dtLimitTransactionLimit As New dsSDFCompliance._Limit_TransactionLimitSdfDataTable
                ' The lookup uses the on-screen class text and type value, not the keys passed in.
                ' An empty type makes ToString throw, and the catch block below handles it.
                dtLimitTransactionLimit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(M_UserID, CmbComplianceAssetClass.Text, CmbType.EditValue.ToString)
                If dtLimitTransactionLimit.Rows.Count > 0 Then
                    ' The text is converted implicitly to the column types. Non-numeric input
                    ' throws and reaches the exception policy before anything is sent.
                    dtLimitTransactionLimit(0).TransactionLimit = TxtTransactionLimit.Text
                    dtLimitTransactionLimit(0).Threshold = TxtThreshold.Text
                    dtLimitTransactionLimit(0).AdditionalLimit = TxtAdditionalLimit.Text
                    dtLimitTransactionLimit(0).Type = CmbType.Text
                    ' An indeterminate check state matches neither branch, so the existing
                    ' ActiveFlag is kept unchanged.
                    If ChkActive.CheckState = CheckState.Checked Then
                        dtLimitTransactionLimit(0).ActiveFlag = True
                    ElseIf ChkActive.CheckState = CheckState.Unchecked Then
                        dtLimitTransactionLimit(0).ActiveFlag = False
                    End If
                    dtLimitTransactionLimit(0).CheckLevel = CmbCheckLevel.Text
                    ' Every save stamps the service's system time and the signed-in user as the
                    ' audit fields.
                    dtLimitTransactionLimit(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtLimitTransactionLimit(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' If the class still equals the key the form was opened with, the row is saved
                    ' directly. Otherwise ValidationBeforeSave runs before the update.
                    If M_ComplianceAssetClass = CmbComplianceAssetClass.Text Then
                        FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dtLimitTransactionLimit)
                        ' The form closes only after the update call returns and the success
                        ' message is shown.
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information) : Me.Close()
                    Else
                        If ValidationBeforeSave() = True Then
                            FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dtLimitTransactionLimit)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information) : Me.Close()
                        Else
                            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Else
                    ' The new row is created from the empty table the lookup returned, so it
                    ' carries that table's schema. It is keyed by the caller's user ID and the
                    ' on-screen class.
                    Dim dtRowLimitTransactionLimit As dsSDFCompliance._Limit_TransactionLimitSdfRow = dtLimitTransactionLimit.New_Limit_TransactionLimitSdfRow

                    dtRowLimitTransactionLimit.qUserID = M_UserID
                    dtRowLimitTransactionLimit.ComplianceAssetClass = CmbComplianceAssetClass.Text
                    dtRowLimitTransactionLimit.TransactionLimit = TxtTransactionLimit.Text
                    dtRowLimitTransactionLimit.Type = CmbType.Text
                    dtRowLimitTransactionLimit.CheckLevel = CmbCheckLevel.Text
                    If ChkActive.CheckState = CheckState.Checked Then
                        dtRowLimitTransactionLimit.ActiveFlag = True
                    ElseIf ChkActive.CheckState = CheckState.Unchecked Then
                        dtRowLimitTransactionLimit.ActiveFlag = False
                    End If
                    dtRowLimitTransactionLimit.Threshold = TxtThreshold.Text
                    dtRowLimitTransactionLimit.AdditionalLimit = TxtAdditionalLimit.Text
                    dtRowLimitTransactionLimit.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtRowLimitTransactionLimit.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' The row is added before the existence check. If the check fails, the table
                    ' is dropped and nothing reaches the service.
                    dtLimitTransactionLimit.Rows.Add(dtRowLimitTransactionLimit)
                    ' The second query guards against a record for the same user, class and type
                    ' that appeared after the first lookup.
                    If ValidationBeforeSave() = True Then
                        FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dtLimitTransactionLimit)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information) : Me.Close()
                    Else
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the TextChanged handler both refresh the description, so changes from code
    ''' and changes from the user are both reflected.
    ''' </summary>
    Private Sub CmbCheckLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCheckLevel.SelectedIndexChanged
        Try
            UpdateCmbCheckLevelText()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbCheckLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCheckLevel.TextChanged
        Try
            UpdateCmbCheckLevelText()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' True when no stored row exists for the user and the on-screen class and type. If the call
    ''' fails, the exception passes to the caller, whose handler applies the presentation policy.
    ''' </summary>
    Private Function ValidationBeforeSave() As Boolean
        Try
            Dim dtLimitTransactionLimit As New dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            dtLimitTransactionLimit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(M_UserID, CmbComplianceAssetClass.Text, CmbType.EditValue.ToString)
            If dtLimitTransactionLimit.Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Indexes 0 to 2 map to the three grouping descriptions. Any other index, such as -1 with no
    ''' selection, leaves the label as it was.
    ''' </summary>
    Private Sub UpdateCmbCheckLevelText()
        Try
            If CmbCheckLevel.SelectedIndex = 0 Then
                LblCheckLevelDesc.Text = "By Dealer, Compliance Asset Class, Fund, Stock, Broker"
            ElseIf CmbCheckLevel.SelectedIndex = 1 Then
                LblCheckLevelDesc.Text = "By Dealer, Compliance Asset Class"
            ElseIf CmbCheckLevel.SelectedIndex = 2 Then
                LblCheckLevelDesc.Text = "By Dealer, Compliance Asset Class, Stock"
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbComplianceAssetClass_EditValueChanged(sender As Object, e As EventArgs) Handles CmbComplianceAssetClass.EditValueChanged
        ' For SBL the check level is forced to index 1, whose description reads "By Dealer,
        ' Compliance Asset Class". The threshold is forced to 0, and both controls are locked. Any
        ' other class unlocks them but leaves their current values in place.
        If CmbComplianceAssetClass.Text = "SBL" Then
            CmbCheckLevel.SelectedIndex = 1
            TxtThreshold.Text = 0
            TxtThreshold.Enabled = False
            CmbCheckLevel.Enabled = False
        Else
            TxtThreshold.Enabled = True
            CmbCheckLevel.Enabled = True
        End If
    End Sub
End Class
