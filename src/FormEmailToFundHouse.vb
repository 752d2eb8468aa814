' Shows the order data for a chosen fund group in a grid, fills the email fields from a stored
' email setting, and asks a service to email the order slip as Excel or PDF. On load the combo is
' set to "ALLFUNDS" and LoadGridAndText runs. Each later change of the fund group with non-empty
' text runs it again. The combo's list is filled only when a button is pressed or a new value is
' typed, through LoadCMB. Confirm sends the combo value and the text boxes inside a wait form, and
' closes the form only when the service returns "DONE".
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class FormEmailToFundHouse
    ''' <summary>
    ''' The order table from the last load, bound as the grid's data source and replaced on each
    ''' reload.
    ''' </summary>
    Private dtUTF As RS_RadarUTF.DsProUTFFo.FoUTFLoaddataorderDataTable
    Public Sub New()
        InitializeComponent()

        cmbFundGrpCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)

        ' Wired here rather than with Handles, so the fund group list is loaded on demand instead
        ' of at start-up.
        AddHandler cmbFundGrpCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundGrpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Private Sub FormEmailPlacementSlip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbFundGrpCode.SetMyValue("ALLFUNDS")

        LoadGridAndText()
    End Sub

    Private Sub cmbFundGrpCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundGrpCode.EditValueChanged
        ' Skips reloading when the value is cleared or the text is empty, so the service is never
        ' asked with an empty group.
        If (cmbFundGrpCode.EditValue IsNot Nothing) AndAlso (cmbFundGrpCode.Text <> "") Then
            LoadGridAndText()
        End If
    End Sub

    ''' <summary>
    ''' Picks the list source by the control's upper-cased Name, so a control with any other name is
    ''' left untouched. The optional key is the typed text, passed on to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDGRPCODE"
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both branches do the same thing: the Plus button and any other button alike reload
            ' the list and open the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            Else
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Only reloads when something was typed. The sender is used late-bound, so Text and
            ' ShowPopup are resolved at run time.
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGridAndText()
        Try

            dtUTF = FendarenServices.RadarUTFService.GetFoUTFLoadDataOrder(CStr(cmbFundGrpCode.EditValue()))
            GridControl1.DataSource = dtUTF
            With CType(GridControl1.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                ' A value of -1 makes best fit measure every row rather than a sample, which is
                ' slower on large tables.
                .OptionsView.BestFitMaxRowCount = -1
                .BestFitColumns()
            End With

            Dim dt As New RS_SDFGeneral.dsSDFGeneral._EmailSettingDataTable
            dt = FendarenServices.SDFGeneralService.GetEmailSettingbyID("UTFEMAIL")
            If dt.Rows.Count > 0 Then
                ' Each row overwrites the same text boxes, so with several rows the last row's
                ' values remain. With no rows the boxes keep whatever they held before.
                For i As Integer = 0 To dt.Rows.Count - 1
                    txtSubject.Text = dt(i).EmailSubject
                    txtSendTo.Text = dt(i).EmailAddress
                    txtCC.Text = dt(i).EmailCc
                    txtLine1.Text = dt(i).EmailLine1
                    txtLine2.Text = dt(i).EmailLine2
                    txtLine3.Text = dt(i).EmailLine3
                    txtLine4.Text = dt(i).EmailLine4
                    txtLine5.Text = dt(i).EmailLine5
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Try
            Dim sRtn As String = ""
            Dim Msgbox As DialogResult
            ' Yes sends "EXCEL" and No sends "PDF". Cancel, or closing the box, sends nothing.
            Msgbox = MessageBox.Show("Are you sure to continue?" & vbNewLine & "Yes - Send with Excel format" & vbNewLine & "No - Send with Pdf format" & vbNewLine & "Cancel - Cancel", "Select Format", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            ' The wait form opens before the choice is checked, so the cancel branch must close it
            ' again before leaving.
            ShowWaitForm(True)
            If Msgbox = DialogResult.Yes Then
                sRtn = FendarenServices.RadarUTFService.EmailOrderSlip(CStr(cmbFundGrpCode.EditValue()), txtSubject.Text, txtSendTo.Text, txtCC.Text, txtLine1.Text, txtLine2.Text, txtLine3.Text, txtLine4.Text, txtLine5.Text, "EXCEL")
            ElseIf Msgbox = DialogResult.No Then
                sRtn = FendarenServices.RadarUTFService.EmailOrderSlip(CStr(cmbFundGrpCode.EditValue()), txtSubject.Text, txtSendTo.Text, txtCC.Text, txtLine1.Text, txtLine2.Text, txtLine3.Text, txtLine4.Text, txtLine5.Text, "PDF")
            Else
                ShowWaitForm(False)
                Exit Sub
            End If
            ShowWaitForm(False)
            ' Any reply other than "DONE" is shown as the error text, and the form stays open so
            ' the user can try again.
            If sRtn <> "DONE" Then
                MessageBox.Show(sRtn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Sent!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            ' Closes the wait form first so it does not stay on screen after a failure.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Any wait form already open is closed before a new one is shown.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the default splash manager, so it only has an effect while the wait form from
    ''' ShowWaitForm is open. The description always ends with " Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
