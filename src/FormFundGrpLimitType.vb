' Adds or edits one limit-type record for a fund group. The caller sets the fund group code, and
' optionally a limit type, before the form loads; a non-empty limit type means edit mode. On load
' the labels and tips are localised, and in edit mode the stored row is fetched from the
' compliance service and copied into the controls. Save queries again by fund group and the chosen
' limit type. It rejects a duplicate in add mode, updates the found row in edit mode, or appends a
' new row, and both write paths use the same update call. The limit type choice drives the
' denominator, and the denominator drives the user-defined value box.
Imports DevExpress.XtraEditors
Imports FendarenControls.FendarenLookUpEdit
Imports FendarenServiceRef

Public Class FormFundGrpLimitType
    ''' <summary>
    ''' Fund group key, used in the title, in every lookup and in new rows; it must be set before
    ''' Load because ApplyUIText reads it then.
    ''' </summary>
    Private m_FundGrpCode As String = ""
    ''' <summary>
    ''' Empty means add mode; any other value switches Load into edit mode and is the key for the
    ''' initial fetch only, since Save looks up by the combo text instead.
    ''' </summary>
    Private m_LimitType As String = ""
    ''' <summary>
    ''' Both setters only store the value, so they have effect only when called before the form's
    ''' Load event runs.
    ''' </summary>
    Public Sub Set_FundGrpCode(v_sFundGrpCode As String)
        m_FundGrpCode = v_sFundGrpCode
    End Sub

    Public Sub Set_LimitType(v_sLimitType As String)
        m_LimitType = v_sLimitType
    End Sub

    ''' <summary>
    ''' Both lookup combos share one ButtonPressed handler and one ProcessNewValue handler, which
    ''' tell the controls apart by their Name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler CmbLimitType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbEcoView.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbLimitType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbEcoView.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Sets every caption and tip from the language resources; it runs once, from Load.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_FundGrpLimitType
        LblTitle.Text = MYLanguage.Str_LimitTypeForFundGroup & m_FundGrpCode
        GrpFundGrpLimitType.Text = MYLanguage.Str_LimitTypeDetails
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
        ' Item order matters: the selected index is saved as LimitClass, so Normal is 0, cash
        ' special is 1 and all is 2; Clear keeps a repeated call from duplicating items.
        With CmbLimitClass.Properties.Items
            .Clear()
            .Add(MYLanguage.Str_Normal)
            .Add(MYLanguage.Str_CashSpecial)
            .Add(MYLanguage.Str_All)
        End With

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbLimitType.SuperTip = GetSuperTips(MYLanguage.Stt_LimitType, MYLanguage.Stc_LimitType)
        TxtMin.SuperTip = GetSuperTips(MYLanguage.Stt_Min, MYLanguage.Stc_Min)
        TxtMax.SuperTip = GetSuperTips(MYLanguage.Stt_Max, MYLanguage.Stc_Max)
        TxtThreshold.SuperTip = GetSuperTips(MYLanguage.Stt_Threshold, MYLanguage.Stc_Threshold)
        TxtDenoUDV.SuperTip = GetSuperTips(MYLanguage.Stt_DenominatorUDV, MYLanguage.Stc_DenominatorUDV)
        CmbValueField.SuperTip = GetSuperTips(MYLanguage.Stt_ValueField, MYLanguage.Stc_ValueField)
        ChkActive.SuperTip = GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
        CmbLimitClass.SuperTip = GetSuperTips(MYLanguage.Stt_LimitClass, MYLanguage.Stc_LimitClass)
        CmbEcoView.SuperTip = GetSuperTips(MYLanguage.Stt_EconomicView, MYLanguage.Stc_EconomicView)
        CmbDenominator.SuperTip = GetSuperTips(MYLanguage.Stt_Denominator, MYLanguage.Stc_Denominator)
    End Sub

    ''' <summary>
    ''' The ellipsis button loads the full list for the pressed combo and opens it, while the plus
    ''' button opens a new-record wizard for the matching definition; sender is late-bound, so Name
    ''' and ShowPopup are resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                'Open LimitTypeSdf Or Eco Sdf
                Select Case UCase(sender.Name)
                    Case UCase("CmbLimitType")
                        AutoWizard.ShowNewRecord("I_LimitTypeSdf")
                    Case UCase("CmbEcoView")
                        AutoWizard.ShowNewRecord("I_Limit_EconomicViewSdf")
                End Select
            End If

        Catch ex As Exception
            ' Every handler follows this pattern: the exception goes to the presentation policy
            ' and is rethrown only when the policy returns True.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Called when the user types text not in the list: the list is reloaded filtered by that text
    ''' and reopened. In VB, comparing a string with Nothing treats Nothing as empty, so blank text
    ''' is skipped.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Maps the combo name to its lookup source for QuickCMBLoad; a Nothing key means the list is
    ''' not filtered.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case UCase("CmbLimitType")
                    QuickCMBLoad("LIMITTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case UCase("CmbEcoView")
                    QuickCMBLoad("ECOVIEWSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormFundGrpLimitType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call ApplyUIText()
            If m_LimitType <> "" Then       'Edit Mode
                ' The new table instance is replaced at once by the table the service returns.
                Dim myformData As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                myformData = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(m_FundGrpCode, m_LimitType)
                ' If no row comes back, the controls keep their defaults and the limit type combo
                ' stays enabled.
                If myformData.Rows.Count > 0 Then
                    CmbLimitType.SetMyValue(myformData.Item(0).LimitType)
                    ' The key is locked in edit mode because Save looks up by CmbLimitType.Text,
                    ' so a changed value would target another record.
                    CmbLimitType.Enabled = False        'disable directly
                    TxtMin.Text = myformData.Item(0).Limit_MIN
                    TxtMax.Text = myformData.Item(0).Limit_MAX
                    TxtThreshold.Text = myformData.Item(0).ThresHold
                    CmbValueField.Text = myformData.Item(0).ValueField

                    CmbDenominator.Text = myformData.Item(0).Denominator
                    ' Only the USER_DEFINE_VALUE denominator shows its stored DenoUDV; for any
                    ' other denominator the box shows 0.
                    If myformData.Item(0).Denominator = "USER_DEFINE_VALUE" Then
                        TxtDenoUDV.Enabled = True
                        TxtDenoUDV.Text = myformData.Item(0).DenoUDV
                    Else
                        TxtDenoUDV.Text = 0
                    End If

                    If myformData.Item(0).ActiveFlag = True Then
                        ChkActive.CheckState = CheckState.Checked
                    Else
                        ChkActive.CheckState = CheckState.Unchecked
                    End If
                    ' The stored LimitClass is used directly as the list index; for example, a
                    ' stored 1 selects the cash special item.
                    CmbLimitClass.SelectedIndex = myformData.Item(0).LimitClass

                    CmbEcoView.SetMyValue(myformData.Item(0).qEcoViewCode)
                End If
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is fetched or saved unless the dvpSave validation rules pass.
            If dvpSave.Validate Then
                Dim myformData As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                ' The lookup uses the current combo text, which lets add mode detect a record that
                ' already exists for this fund group.
                myformData = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(m_FundGrpCode, CmbLimitType.Text)

                If myformData.Rows.Count > 0 Then
                    ' In add mode a found row is a duplicate: an error is shown, nothing is
                    ' written and the form stays open.
                    If m_LimitType = "" Then    'Add Mode
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else                        'Edit Mode
                        myformData.Item(0).Limit_MIN = TxtMin.Text
                        myformData.Item(0).Limit_MAX = TxtMax.Text
                        myformData.Item(0).ThresHold = TxtThreshold.Text
                        myformData.Item(0).DenoUDV = TxtDenoUDV.Text
                        myformData.Item(0).ValueField = CmbValueField.Text
                        myformData.Item(0).Denominator = CmbDenominator.Text
                        If ChkActive.CheckState = CheckState.Checked Then
                            myformData.Item(0).ActiveFlag = True
                        Else
                            myformData.Item(0).ActiveFlag = False
                        End If

                        ' NonStandardFlag is not taken from the form; it is read from the limit
                        ' type's definition through GetDesc, and a value that CBool cannot convert
                        ' ends in the catch handler.
                        myformData.Item(0).NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, ""))
                        myformData.Item(0).LimitClass = CmbLimitClass.SelectedIndex
                        myformData.Item(0).qEcoViewCode = CmbEcoView.Text
                        ' The audit fields come from the service's clock and the signed-in user,
                        ' not from the local machine.
                        myformData.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        myformData.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(myformData)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' With no match, the returned table is empty but has the right schema, so the
                    ' new row is built on it.
                    Dim newdtrow = myformData.New_Limit_FundGrpLimitTypeRow
                    newdtrow.qFundGrpCode = m_FundGrpCode
                    newdtrow.LimitType = CmbLimitType.Text
                    newdtrow.Limit_MIN = TxtMin.Text
                    newdtrow.Limit_MAX = TxtMax.Text
                    newdtrow.ThresHold = TxtThreshold.Text
                    newdtrow.DenoUDV = TxtDenoUDV.Text
                    newdtrow.ValueField = CmbValueField.Text
                    newdtrow.Denominator = CmbDenominator.Text
                    If ChkActive.CheckState = CheckState.Checked Then
                        newdtrow.ActiveFlag = True
                    Else
                        newdtrow.ActiveFlag = False
                    End If

                    newdtrow.NonStandardFlag = CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, ""))
                    newdtrow.LimitClass = CmbLimitClass.SelectedIndex
                    newdtrow.qEcoViewCode = CmbEcoView.Text
                    newdtrow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    newdtrow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' A typed New...Row call does not add the row to the table, so it must be
                    ' added here to be part of the data sent to Update.
                    myformData.Rows.Add(newdtrow)
                    FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(myformData)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the limit type is validated. A non-standard type forces the denominator to the
    ''' item at index 5 and locks it; a standard type clears the denominator and unlocks it.
    ''' Changing SelectedIndex also runs CmbDenominator_SelectedIndexChanged, which sets the value
    ''' box.
    ''' </summary>
    Private Sub CmbLimitType_Validated(sender As Object, e As EventArgs) Handles CmbLimitType.Validated
        Try
            If CBool(FendarenServices.UtilityService.GetDesc("NonStandardFlag", "_LimitTypeSdf", "qLimitType", CmbLimitType.Text, "")) = True Then
                CmbDenominator.SelectedIndex = 5
                CmbDenominator.Enabled = False
            Else
                CmbDenominator.SelectedIndex = -1
                CmbDenominator.Enabled = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Only USER_DEFINE_VALUE enables the value box. Any other choice, including a cleared
    ''' selection, resets the box to 0 and disables it, so a record saved with another denominator
    ''' stores DenoUDV as 0.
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
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

End Class
