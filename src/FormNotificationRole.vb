' Lets the user link a notification function to a user role and save that pair through the SDF
' system service. Both combo boxes share one pair of event handlers. These handlers pick a lookup
' source by the control's name, and QuickCMBLoad fills the list only when the user asks for it. On
' save, the code first queries the service for the same function and role. It inserts a new row
' only when that query comes back empty. Every handler passes errors to the PresentationPolicy
' exception policy and rethrows only when the policy says to.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class FormNotificationRole
    Dim m_sFunction As String = ""
    Public Sub Set_FunctionID(v_sFunctionID As String)
        m_sFunction = v_sFunctionID
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_NotificationRole
        LblTitle.Text = MYLanguage.Str_NotificationRole.ToUpper
        GrpNotificationRole.Text = MYLanguage.Str_NotificationRole
        LblFunction.Text = MYLanguage.Lbl_Function
        LblRole.Text = MYLanguage.Lbl_Role
        BtnSave.Text = MYLanguage.Btn_Save

        CmbFunction.SuperTip = GetSuperTips(MYLanguage.Stt_Function, MYLanguage.Stc_Function)
        CmbRole.SuperTip = GetSuperTips(MYLanguage.Stt_Role, MYLanguage.Stc_Role)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    Public Sub New()
        InitializeComponent()

        ' Captions and tooltips are set after InitializeComponent because the controls exist only
        ' from that point.
        Call ApplyUIText()

        AddHandler CmbFunction.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbRole.ButtonPressed, AddressOf ComboControl_ButtonPressed

        AddHandler CmbFunction.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbRole.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            ' The ellipsis button loads the full list with no key and then opens it. The plus
            ' button opens the new-record wizard for the function combo only, so on the role combo
            ' it does nothing.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case "CMBFUNCTION" : Call AutoWizard.ShowNewRecord("IaaAAANotification_FunctionSdf")
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Typed text is passed as the lookup key and the list is reopened with it. Empty text
            ' skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Names are compared in upper case, so this depends on the designer names. Any other
            ' control loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNCTION" : QuickCMBLoad("NOTIFICATION_FUNCTION", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBROLE" : QuickCMBLoad("USERROLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            ' Nothing is saved unless the DvpSave validation rules pass.
            If DvpSave.Validate() = True Then

                Dim myresutl As New FendarenServiceRef.RS_SDFSystem.dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable
                myresutl = FendarenServiceRef.FendarenServices.SDFSystemService.GetaaAAANotification_FunctionRolePdfByFunctionRole(CmbFunction.Text, CmbRole.Text)

                ' A returned row means this function and role pair already exists, so the save
                ' stops there.
                If myresutl.Rows.Count > 0 Then
                    MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim rSAVED As FendarenServiceRef.RS_SDFSystem.dsSDFSystem.aaAAANotification_FunctionRolePdfRow
                ' The new row is built on the returned table, which is empty at this point, so the
                ' table sent to the update holds only this one added row.
                rSAVED = myresutl.NewaaAAANotification_FunctionRolePdfRow
                rSAVED.qFunction = CmbFunction.Text
                rSAVED.qRoleID = CmbRole.Text
                myresutl.Rows.Add(rSAVED)
                FendarenServiceRef.FendarenServices.SDFSystemService.UpdateaaAAANotification_FunctionRolePdf(myresutl)

                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form closes only after a successful save. A duplicate or an error leaves it
                ' open.
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
