' Lets the user pick a fund group, shows that group's placement records in a grid with breached
' rows flagged, and fills the email fields from a stored setting before sending a placement slip
' through the cash service. The combo fills its list only when its button is pressed or new text
' is typed. A change of value reloads the grid and email text through LoadGridAndText. The loaded
' table, dtCsh, is the state that btnConfirm_Click later checks for rows and breaches. The confirm
' path asks about breaches, then about the format, and shows a wait form only while the service
' call runs.
Imports FendarenControls
Imports FendarenMultilingual
Imports DevExpress.XtraGrid.Columns
Imports FendarenCommonLib.Models
Imports FendarenServiceRef

Public Class FormEmailPlacementSlip
    ''' <summary>
    ''' Holds the rows loaded for the current fund group, with an added Breach column. It stays
    ''' Nothing until the first load, so confirming before then reports no data.
    ''' </summary>
    Private dtCsh As FendarenServiceRef.RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The two handlers below fill the combo list only when needed, either on a button press or
        ' when unknown text is typed.
        cmbFundGrpCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundGroupCode, MYLanguage.Stc_FundGroupCode)
        AddHandler cmbFundGrpCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler cmbFundGrpCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
    End Sub

    Private Sub FormEmailPlacementSlip_Load(sender As Object, e As EventArgs) Handles Me.Load
        cmbFundGrpCode.SetMyValue("ALLFUNDS")
    End Sub
    ''' <summary>
    ''' Chooses the list source by the control's upper-cased name. Only cmbFundGrpCode has a case,
    ''' so any other control loads nothing. v_sKey is passed on unchanged as the lookup key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDGRPCODE" : QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown.
            ' Otherwise it is swallowed here, and every handler in this form uses the same
            ' pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both branches do the same thing, so any button on the combo reloads the list and
            ' opens the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the reload, so clearing the box does not start a lookup.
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
    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Try
            ' A missing table and an empty table both end in the "No data to send." message.
            If dtCsh IsNot Nothing AndAlso dtCsh.Rows.Count > 0 Then
                For i As Integer = 0 To dtCsh.Rows.Count - 1
                    ' Stops at the first row whose Uploaded is "B", so the prompt appears at most
                    ' once however many rows are breached. Yes goes on to the format choice and No
                    ' cancels the whole send.
                    If dtCsh(i).Uploaded = "B" Then
                        If MessageBox.Show("System found Breached records in list. Please get approval from compliance else breached records would not be email or uploaded to system." & vbCrLf & "Are you sure to continue to send Placement Slip?", "Breached", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            Exit For
                        Else
                            Exit Sub
                        End If
                    End If
                Next


                Dim rtn As String = ""
                ' Yes maps to "EXCEL", No maps to "PDF", and Cancel returns without calling the
                ' service.
                Dim result = MessageBox.Show("Are you sure to continue?" & vbCrLf & "Yes - Send with Excel format" & vbCrLf & "No - Send with Pdf format" & vbCrLf & "Cancel - Cancel", "Select Format", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' The wait form opens before the branch, so the cancel path must close it again.
                ShowWaitForm(True)
                If result = vbYes Then
                    rtn = FendarenServices.RadarCashService.EmailPlacementSlip(cmbFundGrpCode.EditValue, txtSubject.Text, txtSendTo.Text, txtCC.Text, txtLine1.Text, txtLine2.Text, txtLine3.Text, txtLine4.Text, txtLine5.Text, "EXCEL")
                ElseIf result = vbNo Then
                    rtn = FendarenServices.RadarCashService.EmailPlacementSlip(cmbFundGrpCode.EditValue, txtSubject.Text, txtSendTo.Text, txtCC.Text, txtLine1.Text, txtLine2.Text, txtLine3.Text, txtLine4.Text, txtLine5.Text, "PDF")
                Else
                    ShowWaitForm(False)
                    Exit Sub
                End If
                ShowWaitForm(False)
                ' Any reply other than "DONE" is shown as the error text, and the form stays open
                ' for another try.
                If rtn <> "DONE" Then
                    MessageBox.Show(rtn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Sent!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            Else
                MessageBox.Show("No data to send.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Closes the wait form so it does not stay on screen after a failed service call.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub LoadGridAndText()
        Try
            ' Each call replaces dtCsh with the table just returned and adds the Breach display
            ' column to it.
            dtCsh = FendarenServices.RadarCashService.GetAllPlacementExceptCbyFundGrpCode(cmbFundGrpCode.EditValue)
            dtCsh.Columns.Add(New DataColumn("Breach", GetType(String)))

            If dtCsh.Rows.Count > 0 Then
                For i As Integer = 0 To dtCsh.Rows.Count - 1
                    ' For example, a row with Uploaded "B" shows "Breached", and a row with any
                    ' other value shows an empty string.
                    If dtCsh(i).Uploaded = "B" Then
                        dtCsh(i)("Breach") = "Breached"
                    Else
                        dtCsh(i)("Breach") = ""
                    End If
                Next
            End If

            GridControl1.DataSource = dtCsh
            GridView1.BestFitColumns()

            ' This new table is replaced at once by the service result on the next line.
            Dim dTemp As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._EmailSettingDataTable
            dTemp = FendarenServices.SDFGeneralService.GetEmailSettingbyID("CSHEMAIL")
            If dTemp.Rows.Count > 0 Then
                ' Every row overwrites the same text boxes, so when several rows come back the
                ' last one wins. With no rows, the boxes keep their earlier text.
                For i As Integer = 0 To dTemp.Rows.Count - 1
                    txtSubject.Text = dTemp(i).EmailSubject
                    txtSendTo.Text = dTemp(i).EmailAddress
                    txtCC.Text = dTemp(i).EmailCc
                    txtLine1.Text = dTemp(i).EmailLine1
                    txtLine2.Text = dTemp(i).EmailLine2
                    txtLine3.Text = dTemp(i).EmailLine3
                    txtLine4.Text = dTemp(i).EmailLine4
                    txtLine5.Text = dTemp(i).EmailLine5
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the Breach column is restyled: breached cells get an orange-red background with
            ' white text, and all other cells get black on white.
            If e.Column.FieldName = "Breach" Then
                If View.GetRowCellValue(e.RowHandle, "Breach") = "Breached" Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundGrpCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundGrpCode.EditValueChanged
        ' Skips reloading when the combo has no value or shows empty text.
        If cmbFundGrpCode.EditValue IsNot Nothing AndAlso cmbFundGrpCode.Text <> "" Then
            LoadGridAndText()
        End If
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                ' Any open splash form is closed first, and passing False means no error is raised
                ' when none is open. This way repeated calls never stack two wait forms.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets the wait form's caption, and appends " Please wait..." to the description. For example,
    ''' "Sending" becomes "Sending Please wait...", and the default empty description gives " Please
    ''' wait..." with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
