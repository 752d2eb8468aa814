''' <summary>
''' Edits the unit-pricing journal rows of one journal group, ACR or PMT. The constructor sets the
''' localised text, clears the filter and grid, and fills cmbGLChart with GL codes. Choosing a group
''' relabels and reorders the debit and credit columns, then loads that group's rows from
''' UnitPricingService into DT and binds DT to the grid. Save validates the grid, sends the bound
''' table back through UpdateUPJournal and resets the form on success. Clear only resets the form.
''' </summary>
Public Class FormUnitPricingJournalSdf
    Private DT As New FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingJournalSdfDataTable
    Private DR As FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingJournalSdfRow

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Initialise()
        Me.CenterToScreen()
        LoadCMB(cmbGLChart)
    End Sub

    Private Sub Initialise()
        ' With no group selected, LoadUPJournal's guard fails, so the grid stays empty until a
        ' group is chosen again.
        cmbJournalGrp.SelectedIndex = -1
        gcUPJournal.DataSource = Nothing
    End Sub

    Private Sub ApplyUIText()
        Dim p As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage
        lblJournalGrpID.Text = p.Lbl_JournalGroupID
        cmbJournalGrp.Text = p.Str_JournalGroup
        cmbJournalGrp.Properties.Items.Add("ACR")
        cmbJournalGrp.Properties.Items.Add("PMT")

        BtnSave.Text = p.Btn_Save
        btnClear.Text = p.Btn_Clear

        gccUPricingColName.Caption = p.Col_UPColName
        gccDebitGLCode.Caption = p.Str_DebitGLCode
        gccCreditGLCode.Caption = p.Str_CreditGLCode
        gccDescription.Caption = p.Col_Description
        gccGSTDebitGLCode.Caption = p.Str_GSTDebitGLCode
        gccGSTCreditGLCode.Caption = p.Str_GSTCreditGLCode
        gccGSTFlagField.Caption = p.Str_GSTFlagField
        gccSvcNGSTDebitGLCode.Caption = p.Str_SvcNGSTDebitGLCode
        gccSvcNGSTCreditGLCode.Caption = p.Str_SvcNGSTCreditGLCode
        gccMCJournalFlag.Caption = p.Str_MCJournalFlag
        gccUPParamFeeAcrType.Caption = p.Str_UPParamFeeAcrType

        Me.Text = p.Hdr_UPJournalSDF
        grpUPJournal.Text = p.Str_JournalDetails
        grpFilter.Text = p.Hdr_FilterCriteria
        LblTitle.Text = p.Hdr_UPJournalSDF

        cmbJournalGrp.SuperTip = ModClientUtility.GetSuperTips(p.Stt_UPJournalGrp, p.Stc_UPJournalGrp)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(p.Stt_Save, p.Stc_Save)
        btnClear.SuperTip = ModClientUtility.GetSuperTips(p.Stt_Clear, p.Stc_Reset)
        p = Nothing
    End Sub

    Private Sub LoadUPJournal()
        If cmbJournalGrp.SelectedIndex <> -1 Then
            ' The old table is unbound before the service result replaces DT, so the grid never
            ' shows a half-swapped source.
            gcUPJournal.DataSource = Nothing
            ' EditValue is the chosen item text, so the service receives "ACR" or "PMT" as the
            ' group key.
            DT = FendarenServiceRef.FendarenServices.UnitPricingService.GetUPJournalSdfByJournalGrp(CStr(cmbJournalGrp.EditValue))
            gcUPJournal.DataSource = DT
            gvUPJournal.BestFitColumns()
        End If
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        ' The name is upper-cased so the match ignores case. Any combo other than cmbGLChart is
        ' left untouched.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBGLCHART"
                Dim DtGLChart As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                DtGLChart = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qGLCode|Description", "BoAAAGLChartSdf", v_sKey, Nothing, Nothing, Nothing)
                Dim NewDr = DtGLChart.NewGeneralLookUpRow
                ' A row with a blank code is put at index 0 so "Not Applicable" is the first
                ' choice, letting a GL code cell be left empty.
                NewDr("qGLCode") = ""
                NewDr("Description") = "Not Applicable"
                DtGLChart.Rows.InsertAt(NewDr, 0)
                ModClientUtility.SetCMB(v_ObjCmb, DtGLChart, "qGLCode|Description", "GLCode| Description", "100|300", 0, 0)
        End Select
    End Sub


    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True;
            ' otherwise it stops here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbJournalGrp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJournalGrp.SelectedIndexChanged
        Try
            gccDebitGLCode.Caption = IIf(cmbJournalGrp.EditValue = "ACR", MainMdl.MYLanguage.Str_CreditGLCode, MainMdl.MYLanguage.Str_DebitGLCode)
            gccDebitGLCode.VisibleIndex = IIf(cmbJournalGrp.EditValue = "ACR", 3, 2)
            gccCreditGLCode.Caption = IIf(cmbJournalGrp.EditValue = "ACR", MainMdl.MYLanguage.Str_DebitGLCode, MainMdl.MYLanguage.Str_CreditGLCode)
            gccCreditGLCode.VisibleIndex = IIf(cmbJournalGrp.EditValue = "ACR", 2, 3)

            gccGSTDebitGLCode.Caption = IIf(cmbJournalGrp.EditValue = "ACR", MainMdl.MYLanguage.Str_GSTCreditGLCode, MainMdl.MYLanguage.Str_GSTDebitGLCode)
            gccGSTDebitGLCode.VisibleIndex = IIf(cmbJournalGrp.EditValue = "ACR", 5, 4)
            gccGSTCreditGLCode.Caption = IIf(cmbJournalGrp.EditValue = "ACR", MainMdl.MYLanguage.Str_GSTDebitGLCode, MainMdl.MYLanguage.Str_GSTCreditGLCode)
            gccGSTCreditGLCode.VisibleIndex = IIf(cmbJournalGrp.EditValue = "ACR", 4, 5)
            LoadUPJournal()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If dvpUPJournal.Validate() Then
                ' The grid's bound table is read back because cell edits land there, so the
                ' changes go to the service.
                DT = gcUPJournal.DataSource
                If FendarenServiceRef.FendarenServices.UnitPricingService.UpdateUPJournal(DT) Then
                    MessageBox.Show(MainMdl.MYLanguage.Str_Done & "!", MainMdl.MYLanguage.Hdr_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form resets only when UpdateUPJournal returns True. On False, no message
                    ' appears and the edited rows stay on screen.
                    Initialise()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
