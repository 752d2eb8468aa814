' Shows the recipients of the "BR" email alert list in a grid and toggles the company setting
' "BreachRequestEmailNotification". On load, Initial sets the check box from the setting and
' LoadEmailList fills the grid from the service. Changing the check box writes the setting back,
' and the New, Edit and Delete actions change the list through FormLimitEmailAlert or the service
' before reloading the grid. Every handler passes exceptions to ExceptionPolicy under
' "PresentationPolicy" and rethrows only when that call returns True.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Public Class FormRABRNotification
#Region "FormInitial"
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Sets the form title, check box text, grid column captions and each button's SuperTip from
    ''' the MYLanguage strings, pairing a title string with a content string for each tip.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_BreachRequestNotification
        ChkEnable.Text = MYLanguage.Str_EnableBreachRequestEmailNotification
        gvColRecipient.Caption = MYLanguage.Col_Recipient
        gvColEmail.Caption = MYLanguage.Col_Email
        gvColDepartment.Caption = MYLanguage.Col_Department
        ChkEnable.SuperTip = GetSuperTips(MYLanguage.Stt_BreachRequestNotification, MYLanguage.Stc_BreachRequestNotification)
        BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_New)
        BtnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
        BtnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        BtnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
        BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
    End Sub
#End Region
#Region "Methods"
    Private Sub Initial()
        Try
            ' CBool turns the stored string into the check state; a value it cannot convert throws
            ' and reaches the policy handler. When the state differs from the control's current
            ' one, CheckStateChanged fires and writes the same value straight back to the setting.
            If CBool(FendarenServices.UtilityService.GetCompanySetting("BreachRequestEmailNotification")) Then
                ChkEnable.CheckState = CheckState.Checked
            Else
                ChkEnable.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadEmailList()
        Try
            Dim Info As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            Info = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("BR")
            ' Clearing DataSource first makes the grid drop its old binding before the fresh table
            ' is bound.
            GridBR.DataSource = Nothing
            GridBR.DataSource = Info
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub EditEmailRecipient()
        Try
            ' Reads the email from the column at index 2, so reordering the grid's columns changes
            ' which value is used. An empty result, such as a blank cell or no focused row, makes
            ' the method do nothing.
            Dim S_Email As String = GridViewBR.GetRowCellDisplayText(GridViewBR.FocusedRowHandle, GridViewBR.Columns(2).FieldName)
            If S_Email.Length > 0 Then
                Dim Form As New FormLimitEmailAlert
                Form.Set_Email(S_Email)
                Form.Set_AlertType("BR")
                ' ShowDialog blocks until the edit form closes, so the list is reloaded only after
                ' any change has been saved.
                Form.ShowDialog()
                Form.Dispose()
                LoadEmailList()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "FormMethods"
    Private Sub FormRABRNotification_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Initial()
            Call LoadEmailList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reads the setting row by name and rewrites only its first row as the text "True" or "False".
    ''' If no row exists, nothing is created and the change is not stored. Any state other than
    ''' Checked or Unchecked writes nothing.
    ''' </summary>
    Private Sub ChkEnable_CheckStateChanged(sender As Object, e As EventArgs) Handles ChkEnable.CheckStateChanged
        Try
            If ChkEnable.CheckState = CheckState.Checked Then
                Dim Info As New RS_Setting.dsClSetting._SettingDataTable
                Info = FendarenServices.SettingService.GetSettingBySettingName("BreachRequestEmailNotification")
                If Info.Rows.Count > 0 Then
                    Info(0).S_Value = "True"
                    FendarenServices.SettingService.UpdateSetting(Info)
                End If
            ElseIf ChkEnable.CheckState = CheckState.Unchecked Then
                Dim Info As New RS_Setting.dsClSetting._SettingDataTable
                Info = FendarenServices.SettingService.GetSettingBySettingName("BreachRequestEmailNotification")
                If Info.Rows.Count > 0 Then
                    Info(0).S_Value = "False"
                    FendarenServices.SettingService.UpdateSetting(Info)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRefresh.ItemClick
        Try
            Call LoadEmailList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDelete.ItemClick
        Try
            Dim S_Email As String = ""
            ' Uses the same column index as EditEmailRecipient. An empty value shows the not-found
            ' message instead of asking for confirmation.
            S_Email = GridViewBR.GetRowCellDisplayText(GridViewBR.FocusedRowHandle, GridViewBR.Columns(2).FieldName)
            If S_Email.Length > 0 Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & S_Email & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim Info As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
                    ' Looks the row up again by email and alert type rather than using the grid
                    ' row. Only the first match is marked deleted, and Update sends that deletion
                    ' to the service.
                    Info = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByEmail(S_Email, "BR")
                    If Info.Rows.Count > 0 Then
                        Info(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_EmailAlertListSdf(Info)
                        ' The grid is reloaded only when a row was found and deleted.
                        Call LoadEmailList()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnExcel.ItemClick
        Try
            Dim Dialog As New SaveFileDialog()
            Dialog.Filter = "Excel file|*.xls"
            Dialog.ShowDialog()
            ' The file name is checked instead of the dialog result, so cancelling leaves it empty
            ' and skips the export. ExportToXls writes the grid's current contents to the chosen
            ' path.
            If Dialog.FileName <> "" Then
                GridBR.ExportToXls(Dialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub BtnNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnNew.ItemClick
        Try
            Dim Form As New FormLimitEmailAlert
            ' Only the alert type is set, with no email, so the dialog opens for a new recipient.
            ' The list is reloaded after the dialog closes, whatever the user did.
            Form.Set_AlertType("BR")
            Form.ShowDialog()
            Form.Dispose()
            LoadEmailList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnEdit.ItemClick
        Try
            Call EditEmailRecipient()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' A double-click anywhere on the grid edits the focused row, the same as the Edit button.
    ''' </summary>
    Private Sub GridBR_DoubleClick(sender As Object, e As EventArgs) Handles GridBR.DoubleClick
        Try
            Call EditEmailRecipient()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
