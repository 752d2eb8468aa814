' Edits one limit-type setting for either a single fund or a fund group. The caller passes the
' code, limit type and source type through the Set_ methods before the form loads. Load then reads
' any existing row from the compliance service and fills the controls. The code and economic-view
' combos fill their lists only when a dropdown is opened or unknown text is typed. Save queries
' again by the chosen code and limit type, then either updates the fetched row or adds a new one
' to the same table and sends it back through the matching Update service call.
Imports FendarenServiceRef

Public Class FormLimitType
    ''' <summary>
    ''' Code of the fund or fund group being edited; while it stays empty, Load fetches nothing and
    ''' the code can be chosen freely.
    ''' </summary>
    Private m_Code As String = ""
    ''' <summary>
    ''' Limit type the setting belongs to; used in the title, as half of the lookup key on load and
    ''' save, and copied into new rows.
    ''' </summary>
    Private m_LimitType As String = ""
    ''' <summary>
    ''' Compared against fixed strings: Load reads the fund table only when this equals "Fund", and
    ''' ApplyUIText shows the group caption only on its exact group literal.
    ''' </summary>
    Private m_SourceType As String = ""

    ''' <summary>
    ''' All three setters must be called before the form is shown, because Load reads these fields
    ''' once to decide what to prefill.
    ''' </summary>
    Public Sub Set_Code(ByVal v_sCode As String)
        m_Code = v_sCode
    End Sub

    Public Sub Set_LimitType(ByVal v_sLimitType As String)
        m_LimitType = v_sLimitType
    End Sub

    Public Sub Set_SourceType(ByVal v_sSourceType As String)
        m_SourceType = v_sSourceType
    End Sub

    ''' <summary>
    ''' ApplyUIText runs here while the fields are still empty, so captions that depend on the limit
    ''' and source type are set again in Load. Both lookup combos share one pair of handlers, which
    ''' tell the combos apart by control name.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        AddHandler CmbCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbEcoView.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbEcoView.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' Sets every caption, the limit-class list and the tooltips from MYLanguage. It clears and
    ''' refills CmbLimitClass, so any selection made before a call is lost; Load therefore calls it
    ''' before loading record values.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_FundLimitType
        ' Appends the limit type to the title; it is empty on the constructor's call and filled on
        ' the call from Load.
        LblTitle.Text = MYLanguage.Str_LimitTypeFor + m_LimitType
        GrpFundLimitType.Text = MYLanguage.Str_LimitTypeDetails

        BtnSave.Text = MYLanguage.Btn_Save
        LblMode.Text = MYLanguage.Lbl_Mode
        LblMin.Text = MYLanguage.Lbl_Min
        LblMax.Text = MYLanguage.Lbl_Max
        LblThreshold.Text = MYLanguage.Lbl_Threshold
        LblValueField.Text = MYLanguage.Lbl_ValueField
        LblDenominator.Text = MYLanguage.Lbl_Denominator
        LblActiveFlag.Text = MYLanguage.Lbl_Active
        LblLimitClass.Text = MYLanguage.Lbl_LimitClass
        LblEcoView.Text = MYLanguage.Lbl_EconomicView
        ' Item order defines the stored LimitClass value: index 0 is normal, 1 is cash special and
        ' 2 is all, and Load and Save map directly between this index and the column.
        CmbLimitClass.Properties.Items.Clear()
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_Normal)
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_CashSpecial)
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_All)

        If m_SourceType = "Fund Group " Then
            LblCode.Text = MYLanguage.Lbl_FundGroupCode
            ' The third button of CmbCode is visible only for group codes;
            ' RadioGrpCodeType_SelectedIndexChanged toggles it the same way when the user
            ' switches.
            CmbCode.Properties.Buttons(2).Visible = True
            CmbCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)
        Else
            LblCode.Text = MYLanguage.Lbl_FundCode
            CmbCode.Properties.Buttons(2).Visible = False
            CmbCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        End If

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        TxtMin.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Min, MYLanguage.Stc_Min)
        TxtMax.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Max, MYLanguage.Stc_Max)
        TxtThreshold.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Threshold, MYLanguage.Stc_Threshold)
        CmbValueField.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ValueField, MYLanguage.Stc_ValueField)
        ChkActive.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
        CmbLimitClass.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_LimitClass, MYLanguage.Stc_LimitClass)
        CmbEcoView.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_EconomicView, MYLanguage.Stc_EconomicView)

    End Sub

    ''' <summary>
    ''' The dropdown button loads the list with no filter key and opens it. The Redo button opens
    ''' the new-record wizard, and for CmbCode only when the radio group is on fund group. sender is
    ''' late-bound, so Name and ShowPopup are resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                ' UCase makes the match on the control name case-insensitive; a combo with any
                ' other name does nothing.
                Select Case UCase(sender.Name)
                    Case "CMBCODE"
                        If RadioGrpCodeType.SelectedIndex = 1 Then
                            AutoWizard.ShowNewRecord("IaaAAAFundGrpSdf")
                        End If
                    Case "CMBECOVIEW"
                        AutoWizard.ShowNewRecord("I_Limit_EconomicViewSdf")
                End Select
            End If
        Catch ex As Exception
            ' The policy decides whether to rethrow; when it returns False, the error is absorbed
            ' and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fires when text that is not in the list is entered. The typed text becomes the filter key
    ''' for reloading, and the popup opens to show the matches.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' In VB, comparing a string to Nothing treats Nothing as an empty string, so blank
            ' text is skipped and no reload happens.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the lookup source by control name and passes the combo and optional key to
    ''' QuickCMBLoad; when v_sKey is Nothing, the list loads unfiltered. For CmbCode, the radio
    ''' group picks the fund source (index 0) or the fund-group source (index 1), so switching the
    ''' radio changes what the next dropdown shows.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCODE"
                    If RadioGrpCodeType.SelectedIndex = 0 Then
                        QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Else
                        QuickCMBLoad("LIMIT_FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    End If
                Case "CMBECOVIEW"
                    QuickCMBLoad("ECOVIEWSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the setters. With an empty m_Code, nothing is fetched and all inputs keep their
    ''' designer defaults for a new record. With a code, the radio group is locked and the first
    ''' matching row, if any, is loaded; an empty result leaves the inputs blank but the radio still
    ''' locked.
    ''' </summary>
    Private Sub FormFundLimitType_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ApplyUIText()
            If m_Code.Length > 0 Then
                RadioGrpCodeType.Enabled = False
                ' Any source type other than exactly "Fund" reads from the fund-group table
                ' instead.
                If m_SourceType = "Fund" Then
                    Dim DtSdf As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                    ' The new empty table is replaced by the service result, and only its first
                    ' row is read below.
                    DtSdf = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(m_Code, m_LimitType)

                    If DtSdf.Rows.Count > 0 Then
                        ' Save branches on this index, so it must match the table just read for
                        ' the save to write back to the same table.
                        RadioGrpCodeType.SelectedIndex = 0
                        CmbCode.SetMyValue(DtSdf(0).qFundCode)
                        ' The code is half of the lookup key, so locking it keeps a later save
                        ' pointed at the same row.
                        CmbCode.Enabled = False
                        TxtMin.Text = DtSdf(0).Limit_MIN
                        TxtMax.Text = DtSdf(0).Limit_MAX
                        TxtThreshold.Text = DtSdf(0).ThresHold
                        CmbValueField.Text = DtSdf(0).ValueField
                        CmbDenominator.Text = DtSdf(0).Denominator
                        ' The user-defined value box is editable only for the USER_DEFINE_VALUE
                        ' denominator, matching the rule in the denominator change handler.
                        If DtSdf(0).Denominator = "USER_DEFINE_VALUE" Then
                            TxtDenoUDV.Enabled = True
                        Else
                            TxtDenoUDV.Enabled = False
                        End If
                        ' Assigned after the denominator, so if setting the denominator triggers
                        ' its handler's reset to 0, the stored value still ends up in the box.
                        TxtDenoUDV.Text = DtSdf(0).DenoUDV
                        If DtSdf(0).ActiveFlag = True Then
                            ChkActive.CheckState = CheckState.Checked
                        Else
                            ChkActive.CheckState = CheckState.Unchecked
                        End If
                        ' The stored integer is used directly as the list index; for example, 2
                        ' selects the third item added in ApplyUIText.
                        CmbLimitClass.SelectedIndex = DtSdf(0).LimitClass
                        CmbEcoView.SetMyValue(DtSdf(0).qEcoViewCode)
                    End If
                Else
                    ' Mirrors the fund branch field for field, but reads the group table, keys on
                    ' qFundGrpCode and sets the radio to 1.
                    Dim DtSdf As New RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                    DtSdf = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(m_Code, m_LimitType)

                    If DtSdf.Rows.Count > 0 Then
                        RadioGrpCodeType.SelectedIndex = 1
                        CmbCode.SetMyValue(DtSdf(0).qFundGrpCode)
                        CmbCode.Enabled = False
                        TxtMin.Text = DtSdf(0).Limit_MIN
                        TxtMax.Text = DtSdf(0).Limit_MAX
                        TxtThreshold.Text = DtSdf(0).ThresHold
                        CmbValueField.Text = DtSdf(0).ValueField
                        CmbDenominator.Text = DtSdf(0).Denominator
                        If DtSdf(0).Denominator = "USER_DEFINE_VALUE" Then
                            TxtDenoUDV.Enabled = True
                        Else
                            TxtDenoUDV.Enabled = False
                        End If
                        TxtDenoUDV.Text = DtSdf(0).DenoUDV
                        If DtSdf(0).ActiveFlag = True Then
                            ChkActive.CheckState = CheckState.Checked
                        Else
                            ChkActive.CheckState = CheckState.Unchecked
                        End If
                        CmbLimitClass.SelectedIndex = DtSdf(0).LimitClass
                        CmbEcoView.SetMyValue(DtSdf(0).qEcoViewCode)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Saves only when the validation provider passes. It queries again by the code text and limit
    ''' type: an existing row is updated in place, otherwise a new row is added to the same returned
    ''' table. The table then goes back through the Update call and the form closes. Each CDbl
    ''' throws on text it can't parse; the Catch hands that to the policy and no update call is
    ''' reached.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            If dvpSave.Validate() Then
                ' The branch follows the radio, not m_SourceType, so for a new record the user's
                ' choice decides which table receives it.
                If RadioGrpCodeType.SelectedIndex = 0 Then
                    Dim Dt_FLimitType As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                    Dt_FLimitType = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(CmbCode.Text, m_LimitType)

                    If Dt_FLimitType.Rows.Count > 0 Then
                        ' When a row already exists and the limit type is empty, saving stops with
                        ' a record-exists message and the form stays open.
                        If m_LimitType = "" Then
                            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            '----------UPDATE-------------
                            Dt_FLimitType(0).Limit_MIN = CDbl(TxtMin.Text)
                            Dt_FLimitType(0).Limit_MAX = CDbl(TxtMax.Text)
                            Dt_FLimitType(0).ThresHold = CDbl(TxtThreshold.Text)
                            Dt_FLimitType(0).ValueField = CmbValueField.Text
                            Dt_FLimitType(0).Denominator = CmbDenominator.Text
                            Dt_FLimitType(0).DenoUDV = CDbl(TxtDenoUDV.Text)
                            If ChkActive.CheckState = CheckState.Checked Then
                                Dt_FLimitType(0).ActiveFlag = True
                            Else
                                Dt_FLimitType(0).ActiveFlag = False
                            End If
                            ' NonStandardFlag is not entered on this form; it is looked up from
                            ' the limit-type table for m_LimitType and converted with CBool, which
                            ' throws if the returned text is not a Boolean or numeric form.
                            Dt_FLimitType(0).NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", m_LimitType, ""))
                            ' Stores the list position, so the item order in ApplyUIText fixes
                            ' what each saved number means.
                            Dt_FLimitType(0).LimitClass = CmbLimitClass.SelectedIndex
                            Dt_FLimitType(0).qEcoViewCode = CmbEcoView.Text
                            ' The timestamp comes from the utility service rather than the local
                            ' clock, and the user ID from SecurityManager, on both update and
                            ' insert.
                            Dt_FLimitType(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            Dt_FLimitType(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                            '----------UPDATE-------------
                            FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(Dt_FLimitType)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    Else
                        '----------------New Record---------------
                        Dim Row_FLimitType As RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow
                        ' The new row is created from the empty table the query returned, so it
                        ' has that table's schema and is added to it before the table is sent.
                        Row_FLimitType = Dt_FLimitType.New_Limit_FundLimitTypeRow
                        ' Key columns are set only on inserts; the update branch leaves the code
                        ' and limit type as fetched.
                        Row_FLimitType.qFundCode = CmbCode.Text
                        Row_FLimitType.LimitType = m_LimitType
                        Row_FLimitType.Limit_MIN = CDbl(TxtMin.Text)
                        Row_FLimitType.Limit_MAX = CDbl(TxtMax.Text)
                        Row_FLimitType.ThresHold = CDbl(TxtThreshold.Text)
                        Row_FLimitType.ValueField = CmbValueField.Text
                        Row_FLimitType.Denominator = CmbDenominator.Text
                        Row_FLimitType.DenoUDV = CDbl(TxtDenoUDV.Text)
                        If ChkActive.CheckState = CheckState.Checked Then
                            Row_FLimitType.ActiveFlag = True
                        Else
                            Row_FLimitType.ActiveFlag = False
                        End If
                        Row_FLimitType.NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", m_LimitType, ""))
                        Row_FLimitType.LimitClass = CmbLimitClass.SelectedIndex
                        Row_FLimitType.qEcoViewCode = CmbEcoView.Text
                        Row_FLimitType.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        Row_FLimitType.KeyInBy = SecurityManager.CurrentUser.U_ID
                        Dt_FLimitType.Rows.Add(Row_FLimitType)
                        '----------------New Record---------------

                        '----------------Update---------------
                        FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(Dt_FLimitType)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' Repeats the fund logic against the fund-group table, keyed by the group
                    ' code, and sends the result through the group Update call instead.
                    Dim Dt_FGrpLimitType As New RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                    Dt_FGrpLimitType = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(CmbCode.Text, m_LimitType)

                    If Dt_FGrpLimitType.Rows.Count > 0 Then
                        If m_LimitType = "" Then
                            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            '----------UPDATE-------------
                            Dt_FGrpLimitType(0).Limit_MIN = CDbl(TxtMin.Text)
                            Dt_FGrpLimitType(0).Limit_MAX = CDbl(TxtMax.Text)
                            Dt_FGrpLimitType(0).ThresHold = CDbl(TxtThreshold.Text)
                            Dt_FGrpLimitType(0).ValueField = CmbValueField.Text
                            Dt_FGrpLimitType(0).Denominator = CmbDenominator.Text
                            Dt_FGrpLimitType(0).DenoUDV = CDbl(TxtDenoUDV.Text)
                            If ChkActive.CheckState = CheckState.Checked Then
                                Dt_FGrpLimitType(0).ActiveFlag = True
                            Else
                                Dt_FGrpLimitType(0).ActiveFlag = False
                            End If
                            Dt_FGrpLimitType(0).NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", m_LimitType, ""))
                            Dt_FGrpLimitType(0).LimitClass = CmbLimitClass.SelectedIndex
                            Dt_FGrpLimitType(0).qEcoViewCode = CmbEcoView.Text
                            Dt_FGrpLimitType(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            Dt_FGrpLimitType(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                            '----------UPDATE-------------
                            FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(Dt_FGrpLimitType)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    Else
                        '----------------New Record---------------
                        Dim Row_FGrpLimitType As RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeRow
                        ' Same insert path as the fund branch, creating the row from the empty
                        ' group table the query returned.
                        Row_FGrpLimitType = Dt_FGrpLimitType.New_Limit_FundGrpLimitTypeRow
                        Row_FGrpLimitType.qFundGrpCode = CmbCode.Text
                        Row_FGrpLimitType.LimitType = m_LimitType
                        Row_FGrpLimitType.Limit_MIN = CDbl(TxtMin.Text)
                        Row_FGrpLimitType.Limit_MAX = CDbl(TxtMax.Text)
                        Row_FGrpLimitType.ThresHold = CDbl(TxtThreshold.Text)
                        Row_FGrpLimitType.ValueField = CmbValueField.Text
                        Row_FGrpLimitType.Denominator = CmbDenominator.Text
                        Row_FGrpLimitType.DenoUDV = CDbl(TxtDenoUDV.Text)
                        If ChkActive.CheckState = CheckState.Checked Then
                            Row_FGrpLimitType.ActiveFlag = True
                        Else
                            Row_FGrpLimitType.ActiveFlag = False
                        End If
                        Row_FGrpLimitType.NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", m_LimitType, ""))
                        Row_FGrpLimitType.LimitClass = CmbLimitClass.SelectedIndex
                        Row_FGrpLimitType.qEcoViewCode = CmbEcoView.Text
                        Row_FGrpLimitType.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        Row_FGrpLimitType.KeyInBy = SecurityManager.CurrentUser.U_ID
                        Dt_FGrpLimitType.Rows.Add(Row_FGrpLimitType)
                        '----------------New Record---------------

                        '----------------Update---------------
                        FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(Dt_FGrpLimitType)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the code label, the third button and the tooltip in step with the selected kind. It
    ''' mirrors the source-type test in ApplyUIText but follows the radio, so it also applies while
    ''' the user picks for a new record.
    ''' </summary>
    Private Sub RadioGrpCodeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpCodeType.SelectedIndexChanged

        Try
            If RadioGrpCodeType.SelectedIndex = 1 Then
                LblCode.Text = MYLanguage.Lbl_FundGroupCode
                CmbCode.Properties.Buttons(2).Visible = True
                CmbCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)
            Else
                LblCode.Text = MYLanguage.Lbl_FundCode
                CmbCode.Properties.Buttons(2).Visible = False
                CmbCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Enables the user-defined value box only for USER_DEFINE_VALUE. For any other choice it
    ''' resets the box to 0 before disabling it, so Save's CDbl on that box still receives a number.
    ''' </summary>
    Private Sub CmbDenominator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDenominator.SelectedIndexChanged

        Try
            If CmbDenominator.Text = "USER_DEFINE_VALUE" Then
                TxtDenoUDV.Enabled = True
            Else
                TxtDenoUDV.Text = 0
                TxtDenoUDV.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
