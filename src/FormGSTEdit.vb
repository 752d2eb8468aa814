''' <summary>
''' Edits one GST rate record for a country and an effective date. The constructor picks the mode.
''' If both a country and a date are passed, it loads the matching rows from the portfolio service
''' into DT and fills the editors from the first row. Either value passed alone only presets and
''' locks its own editor. The country combo fills only when its drop-down button is pressed or text
''' is typed. On save, DT either gets its first row overwritten or is cleared and given one new row.
''' The whole table then goes to UpdateGSTRate, and the form closes.
''' </summary>
Public Class FormGSTEdit
    ''' <summary>
    ''' Stays True unless the constructor receives both a country and a date. BtnSave_Click uses it
    ''' to choose between editing DT(0) and adding a row.
    ''' </summary>
    Private M_bNewRecord As Boolean = True
    Private DT As FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfDataTable = New FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfDataTable
    Private Sub ApplyUIText()
        ' Labels
        LblGSTNo.Text = MYLanguage.Lbl_GSTNo
        LblGSTRate.Text = MYLanguage.Lbl_GSTRate
        LblCountry.Text = MYLanguage.Lbl_Country
        LblEffectiveDate.Text = MYLanguage.lbl_EffectiveDate
        LblWHTTax.Text = MYLanguage.Col_WithholdingTax

        'Caption
        Me.Text = MYLanguage.Hdr_GSTRateWizard
        LblTitle.Text = MYLanguage.Str_GSTRateWizard
        GSTInformation.Text = MYLanguage.Hdr_GSTRateInformation

        'Button
        BtnSave.Text = MYLanguage.Btn_Save

        ' Tooltips
        txtGSTRate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTRate, MYLanguage.Stc_GSTRate)
        CmbCountry.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        TxtGSTNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTNo, MYLanguage.Stc_GSTNo)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub


    Public Sub New(Optional ByVal v_sCountry As String = "", Optional ByVal v_EffectiveDate As String = "")
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ApplyUIText()

            ' Add any initialization after the InitializeComponent() call.
            AddHandler CmbCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbCountry.ButtonPressed, AddressOf comboControl_ButtonPressed

            ' Both values must be non-empty for edit mode. A country with an empty date stays a
            ' new record, with only the combo locked.
            If v_sCountry <> "" And v_EffectiveDate <> "" Then
                M_bNewRecord = False
            End If

            If v_EffectiveDate <> "" Then
                ' The date is shown in day/abbreviated-month/year form, and the save path parses
                ' this text back with CDate.
                dtEffectiveDate.Text = Format(CDate(v_EffectiveDate), "dd/MMM/yyyy")
                dtEffectiveDate.Enabled = False
            End If

            If v_sCountry <> "" Then
                CmbCountry.SetMyValue(v_sCountry)
                CmbCountry.Enabled = False
            End If

            If Not M_bNewRecord Then
                DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTRateSdfByCountryNDate(v_sCountry, CDate(v_EffectiveDate))
                ' If no row matches, the editors keep their empty values.
                If DT.Rows.Count > 0 Then
                    TxtGSTNo.EditValue = DT(0).GSTNo
                    txtGSTRate.EditValue = DT(0).GSTRate
                    txtWHTTax.EditValue = DT(0).WithholdingTax
                End If
            End If


        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown.
            ' Otherwise it is absorbed and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the combo's drop-down button reloads the list. LoadCMB without a key loads the
            ' full list.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                'if user want to show all. 
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            'user keyin new value
            If sender.Text <> vbNullString Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The control name is upper-cased so the match ignores case. Only CmbCountry is
            ' handled, and any other control does nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Editing changes the fetched row in place, so Country and EffectiveDate keep their
            ' stored values.
            If Not M_bNewRecord Then
                DT(0).GSTNo = TxtGSTNo.EditValue
                DT(0).GSTRate = txtGSTRate.EditValue
                DT(0).WithholdingTax = txtWHTTax.EditValue
                DT(0).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                DT(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            Else
                ' Clearing ensures the table sent to the service holds only the new row.
                DT.Clear()
                Dim DTRow As FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfRow = DT.NewaaAAAVATRateSdfRow
                DTRow.GSTNo = TxtGSTNo.EditValue.ToString
                DTRow.GSTRate = txtGSTRate.EditValue.ToString
                DTRow.Country = CmbCountry.EditValue.ToString
                DTRow.WithholdingTax = txtWHTTax.EditValue.ToString
                DTRow.EffectiveDate = CDate(dtEffectiveDate.Text)
                DTRow.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                DTRow.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                DT.Rows.Add(DTRow)
            End If

            ' Me.Close runs only if the update does not throw. On an exception the form stays
            ' open.
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateGSTRate(DT)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
