' Edits one recipient in an email alert list, where a recipient is found by its email address
' together with an alert type. Callers set both values through the setters before the form loads.
' A non-empty email means edit mode: Load fills the fields from the service and locks the email
' box. An empty email means add mode, with the email box left open. Save fetches the row again by
' the same key and either updates it or inserts a new row after a duplicate check, then sends the
' table back to the service and closes.
Imports FendarenServiceRef

Public Class FormLimitEmailAlert

    ''' <summary>
    ''' Stays empty by default, and the Length checks in Load and Save treat empty as add mode, so
    ''' it must be set before the form loads.
    ''' </summary>
    Private m_sEmail As String = ""
    Private m_sAlertType As String = ""

    Public Sub Set_Email(ByVal v_sEmail As String)
        m_sEmail = v_sEmail
    End Sub

    Public Sub Set_AlertType(ByVal v_sAlertType As String)
        m_sAlertType = v_sAlertType
    End Sub

    Public Sub New()

        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_EmailAlertRecipient
        LblTitle.Text = MYLanguage.Str_EmailAlertRecipient
        GrpInformation.Text = MYLanguage.Str_Information

        BtnSave.Text = MYLanguage.Btn_Save
        LblRecipient.Text = MYLanguage.Lbl_Recipient
        LblEmail.Text = MYLanguage.Lbl_Email
        LblDepartment.Text = MYLanguage.Lbl_Department

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        TxtRecipient.SuperTip = GetSuperTips(MYLanguage.Stt_Recipient, MYLanguage.Stc_Recipient)
        TxtEmail.SuperTip = GetSuperTips(MYLanguage.Stt_Email, MYLanguage.Stc_Email)
        TxtDepartment.SuperTip = GetSuperTips(MYLanguage.Stt_Department, MYLanguage.Stc_Department)
    End Sub

    Private Sub FormLimitEmailAlert_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Only a non-empty email selects edit mode; if no row matches, the fields stay blank
            ' but the form remains in edit mode.
            If m_sEmail.Length > 0 Then

                Dim MYSDFComplianceTbl As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable

                MYSDFComplianceTbl = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByEmail(m_sEmail, m_sAlertType)

                If MYSDFComplianceTbl.Rows.Count > 0 Then

                    TxtRecipient.EditValue = MYSDFComplianceTbl(0).Recipient
                    TxtEmail.EditValue = MYSDFComplianceTbl(0).Email
                    ' The update path never writes Email back, and it finds the row by m_sEmail
                    ' rather than the text box, so the box is locked.
                    TxtEmail.Enabled = False
                    TxtDepartment.EditValue = MYSDFComplianceTbl(0).Department
                End If
            Else
                TxtEmail.Enabled = True
            End If


        Catch ex As Exception
            ' Rethrows only when the PresentationPolicy handler asks for it; otherwise the error
            ' is handled there and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            ' Nothing is read or saved unless the validation provider passes.
            If dvpSave.Validate = True Then

                If m_sEmail.Length > 0 Then
                    Dim MYSDFComplianceTbl As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByEmail(m_sEmail, m_sAlertType)

                    ' If the row is gone by save time, nothing is written, no message is shown and
                    ' the form stays open.
                    If MYSDFComplianceTbl.Rows.Count > 0 Then
                        MYSDFComplianceTbl(0).Recipient = TxtRecipient.EditValue.ToString
                        MYSDFComplianceTbl(0).Department = TxtDepartment.EditValue.ToString
                        ' Both paths stamp the service's current time and the signed-in user's ID.
                        MYSDFComplianceTbl(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        MYSDFComplianceTbl(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                        FendarenServices.SDFComplianceService.Update_Limit_EmailAlertListSdf(MYSDFComplianceTbl)

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' Looks up the typed email under the same alert type. For example, adding an
                    ' address that already exists for this alert type returns one row, shows the
                    ' duplicate error and writes nothing.
                    Dim MYSDFComplianceTbl As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByEmail(TxtEmail.EditValue.ToString(), m_sAlertType)

                    If MYSDFComplianceTbl.Rows.Count > 0 Then
                        MessageBox.Show(MYLanguage.Str_ExistingDataDetected, MYLanguage.Str_DuplicateDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The new row comes from the empty table just returned, so that same table
                        ' carries the insert to Update.
                        Dim MySDFComplianceRow As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfRow = MYSDFComplianceTbl.New_Limit_EmailAlertListSdfRow
                        MySDFComplianceRow.Recipient = TxtRecipient.EditValue.ToString
                        MySDFComplianceRow.Email = TxtEmail.EditValue.ToString
                        MySDFComplianceRow.Department = TxtDepartment.EditValue.ToString
                        MySDFComplianceRow.AlertType = m_sAlertType
                        MySDFComplianceRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        MySDFComplianceRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        MYSDFComplianceTbl.Rows.Add(MySDFComplianceRow)

                        FendarenServices.SDFComplianceService.Update_Limit_EmailAlertListSdf(MYSDFComplianceTbl)

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
