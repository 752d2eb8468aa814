' Shows a form for adding or editing one limit-type record for a fund and writing it back through
' SDFComplianceService. The caller supplies the fund code and, for editing, the existing limit
' type through the two setters before the form loads. On load, an empty limit type means a new
' record; otherwise the stored row is read and copied into the controls. The limit-type and
' economic-view combos share handlers that fill their lists on demand and open setup forms. Saving
' re-reads the row by fund code and chosen limit type, then updates it, inserts a new row, or
' refuses a duplicate.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class FormFundLimitType
    ''' <summary>
    ''' Key of the record being shown; it appears in the title and is the first half of every
    ''' lookup.
    ''' </summary>
    Private m_FundCode As String = ""
    ''' <summary>
    ''' Empty means add mode and non-empty means edit mode; both Load and BtnSave_Click branch on
    ''' this.
    ''' </summary>
    Private m_LimitType As String = ""
    ''' <summary>
    ''' Must be called before the form is shown, because ApplyUIText and the Load lookup read
    ''' m_FundCode.
    ''' </summary>
    Public Sub Set_FundCode(ByVal v_sFundCode As String)
        m_FundCode = v_sFundCode
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown; leaving it unset opens the form in add mode.
    ''' </summary>
    Public Sub Set_LimitType(ByVal v_sLimitType As String)
        m_LimitType = v_sLimitType
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbLimitType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbEcoView.ButtonPressed, AddressOf ComboControl_ButtonPressed

        AddHandler CmbLimitType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbEcoView.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub
    ''' <summary>
    ''' Called from Load, so m_FundCode has to be set by then for the title to include it.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_FundLimitType
        LblTitle.Text = MYLanguage.Str_LimitTypeForFund & m_FundCode
        GrpFundLimitType.Text = MYLanguage.Str_LimitTypeDetails
        BtnSave.Text = MYLanguage.Btn_Save
        LblLimitType.Text = MYLanguage.Lbl_LimitType
        LblMin.Text = MYLanguage.Lbl_Min
        LblMax.Text = MYLanguage.Lbl_Max
        LblThreshold.Text = MYLanguage.Lbl_Threshold
        LblValueField.Text = MYLanguage.Lbl_ValueField
        LblDenominator.Text = MYLanguage.Lbl_Denominator
        LblDenoUDV.Text = MYLanguage.Lbl_DenominatorUDV

        LblActiveFlag.Text = MYLanguage.Lbl_Active
        LblLimitClass.Text = MYLanguage.Lbl_LimitClass
        LblEcoView.Text = MYLanguage.Lbl_EconomicView

        ' The order the items are added sets their indexes, 0 Normal, 1 CashSpecial, 2 All, and
        ' LimitClass is stored as that index.
        CmbLimitClass.Properties.Items.Clear()
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_Normal)
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_CashSpecial)
        CmbLimitClass.Properties.Items.Add(MYLanguage.Str_All)

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbLimitType.SuperTip = GetSuperTips(MYLanguage.Stt_LimitType, MYLanguage.Stc_LimitType)
        TxtMin.SuperTip = GetSuperTips(MYLanguage.Stt_Min, MYLanguage.Stc_Min)
        TxtMax.SuperTip = GetSuperTips(MYLanguage.Stt_Max, MYLanguage.Stc_Max)
        TxtThreshold.SuperTip = GetSuperTips(MYLanguage.Stt_Threshold, MYLanguage.Stc_Threshold)
        CmbValueField.SuperTip = GetSuperTips(MYLanguage.Stt_ValueField, MYLanguage.Stc_ValueField)
        ChkActive.SuperTip = GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
        CmbLimitClass.SuperTip = GetSuperTips(MYLanguage.Stt_LimitClass, MYLanguage.Stc_LimitClass)
        CmbEcoView.SuperTip = GetSuperTips(MYLanguage.Stt_EconomicView, MYLanguage.Stc_EconomicView)

        CmbDenominator.SuperTip = GetSuperTips(MYLanguage.Stt_Denominator, MYLanguage.Stc_Denominator)
        TxtDenoUDV.SuperTip = GetSuperTips(MYLanguage.Stt_DenominatorUDV, MYLanguage.Stc_DenominatorUDV)
    End Sub
    ''' <summary>
    ''' sender is late-bound, so Name and ShowPopup are resolved at run time on whichever combo
    ''' raised the event.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button fills the list only when asked, then opens it so the user sees
            ' the fresh items.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then 'Open Setup Form
                ' Dispatch is by upper-cased control name, so renaming either combo silently
                ' disables its setup button.
                Select Case UCase(sender.Name)
                    Case "CMBLIMITTYPE"
                        AutoWizard.ShowNewRecord("I_LimitTypeSdf")
                    Case "CMBECOVIEW"
                        AutoWizard.ShowNewRecord("I_Limit_EconomicViewSdf")
                End Select
            End If
        Catch ex As System.Exception
            ' When the policy returns False, the exception is swallowed and the handler returns
            ' normally; this pattern repeats in every handler here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Raised when the typed text is not in the list; the list is reloaded with that text as the
    ''' key and reopened.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' Comparing a String with Nothing in VB treats Nothing as "", so an empty box skips
            ' the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    ''' <summary>
    ''' v_sKey is Nothing for a full load from the ellipsis button and the typed text when coming
    ''' from ProcessNewValue.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case (UCase(v_ObjCmb.Name))
                Case "CMBLIMITTYPE"
                    ' Only the list name differs between the two combos; the other arguments are
                    ' the same.
                    QuickCMBLoad("LIMITTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBECOVIEW"
                    QuickCMBLoad("ECOVIEWSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    Private Sub FormFundLimitType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            ' In add mode the controls keep their designer defaults.
            If m_LimitType <> "" Then
                Dim dtLimitSdf As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                dtLimitSdf = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(m_FundCode, m_LimitType)
                If dtLimitSdf.Rows.Count > 0 Then
                    ' The limit type is locked after loading, so in edit mode the save lookup by
                    ' CmbLimitType.Text finds this same row.
                    CmbLimitType.SetMyValue(dtLimitSdf(0).LimitType)
                    CmbLimitType.Enabled = False
                    TxtMin.Text = dtLimitSdf(0).Limit_MIN
                    TxtMax.Text = dtLimitSdf(0).Limit_MAX
                    TxtThreshold.Text = dtLimitSdf(0).ThresHold
                    CmbDenominator.Text = dtLimitSdf(0).Denominator
                    ' The user-defined value box is editable only for that denominator, the same
                    ' rule CmbDenominator_SelectedIndexChanged applies.
                    If dtLimitSdf(0).Denominator = "USER_DEFINE_VALUE" Then
                        TxtDenoUDV.Enabled = True
                    Else
                        TxtDenoUDV.Enabled = False
                    End If
                    ' The stored value is written after the denominator, so any reset to 0 caused
                    ' by the denominator change handler is overwritten here.
                    TxtDenoUDV.Text = dtLimitSdf(0).DenoUDV
                    CmbValueField.Text = dtLimitSdf(0).ValueField
                    If dtLimitSdf(0).ActiveFlag = True Then
                        ChkActive.CheckState = CheckState.Checked
                    Else
                        ChkActive.CheckState = CheckState.Unchecked
                    End If
                    ' The stored number is used directly as the list index, for example 1 selects
                    ' the second item added in ApplyUIText.
                    CmbLimitClass.SelectedIndex = dtLimitSdf(0).LimitClass
                    CmbEcoView.SetMyValue(dtLimitSdf(0).qEcoViewCode)
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is read or written unless every rule on the dvpSave validation provider
            ' passes.
            If (dvpSave.Validate) Then
                Dim dtLimitSdf As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                ' The lookup uses the current combo text rather than m_LimitType, so the same call
                ' detects duplicates in add mode and finds the row to edit in edit mode.
                dtLimitSdf = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(m_FundCode, CmbLimitType.Text)
                If dtLimitSdf.Rows.Count > 0 Then
                    ' In add mode, a match means the pair already exists; the user gets an error
                    ' and the form stays open.
                    If m_LimitType = "" Then
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        dtLimitSdf(0).Limit_MIN = TxtMin.Text
                        dtLimitSdf(0).Limit_MAX = TxtMax.Text
                        dtLimitSdf(0).ThresHold = TxtThreshold.Text
                        dtLimitSdf(0).ValueField = CmbValueField.Text
                        dtLimitSdf(0).Denominator = CmbDenominator.Text
                        dtLimitSdf(0).DenoUDV = TxtDenoUDV.Text
                        If ChkActive.CheckState = CheckState.Checked Then
                            dtLimitSdf(0).ActiveFlag = True
                        Else
                            dtLimitSdf(0).ActiveFlag = False
                        End If
                        ' The flag is looked up again from the limit-type setup at each save, so
                        ' it follows the current setup rather than the loaded row.
                        dtLimitSdf(0).NonStandardFlag = FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, "")
                        dtLimitSdf(0).LimitClass = CmbLimitClass.SelectedIndex
                        dtLimitSdf(0).qEcoViewCode = CmbEcoView.Text
                        ' The audit date comes from UtilityService's g_dtSysNow, not the local
                        ' clock, and the current user ID is recorded with it.
                        dtLimitSdf(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        dtLimitSdf(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(dtLimitSdf)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' No row matched, so a new row is built on the empty table the lookup
                    ' returned, and the same update call inserts it.
                    Dim dr As RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow
                    dr = dtLimitSdf.New_Limit_FundLimitTypeRow
                    dr.qFundCode = m_FundCode
                    dr.LimitType = CmbLimitType.Text
                    dr.Limit_MIN = TxtMin.Text
                    dr.Limit_MAX = TxtMax.Text
                    dr.Denominator = CmbDenominator.Text
                    dr.DenoUDV = TxtDenoUDV.Text
                    dr.ThresHold = TxtThreshold.Text
                    dr.ValueField = CmbValueField.Text
                    If ChkActive.CheckState = CheckState.Checked Then
                        dr.ActiveFlag = True
                    Else
                        dr.ActiveFlag = False
                    End If
                    dr.NonStandardFlag = FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, "")
                    dr.LimitClass = CmbLimitClass.SelectedIndex
                    dr.qEcoViewCode = CmbEcoView.Text
                    dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' Without adding it to the table, the update call would receive no row to
                    ' insert.
                    dtLimitSdf.Rows.Add(dr)
                    FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(dtLimitSdf)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs after the limit type is confirmed, so the denominator follows that type's
    ''' NonStandardFlag.
    ''' </summary>
    Private Sub CmbLimitType_Validated(sender As Object, e As EventArgs) Handles CmbLimitType.Validated
        Try
            If CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, "")) Then
                ' This relies on the designer's item order for CmbDenominator.
                CmbDenominator.SelectedIndex = 5 ' N/A
                CmbDenominator.Enabled = False
            Else
                ' For standard types, -1 clears the choice so the user must pick one, and the box
                ' is unlocked again.
                CmbDenominator.SelectedIndex = -1
                CmbDenominator.Enabled = True
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Whenever the denominator is not the user-defined one, the extra value is forced to 0 and
    ''' locked, so such rows are saved with DenoUDV of 0.
    ''' </summary>
    Private Sub CmbDenominator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDenominator.SelectedIndexChanged
        Try
            If CmbDenominator.Text = "USER_DEFINE_VALUE" Then
                TxtDenoUDV.Enabled = True
            Else
                TxtDenoUDV.Text = 0
                TxtDenoUDV.Enabled = False
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ' rethrow original exception
            End If
        End Try
    End Sub
End Class
