' A user control that runs one of nine server-side import jobs, chosen by the index of
' cboGenerateType, for the date in dtpStartdate. The generate button calls generate. It opens a
' DevExpress wait form, calls the matching FendarenServices.SDFSODEODService method, closes the
' wait form and shows a success or failure message. Afterwards it re-enables the button and resets
' the date to the business date, which is read once when the control is built. The map fund button
' opens FormCTMMapFundList as a modal dialog.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class UcRPAdHocNorrotorTrusteeUpload


    ''' <summary>
    ''' Hands off to generate. generate has its own Catch, so this handler only sees exceptions that
    ''' the presentation policy rethrows from there.
    ''' </summary>
    Private Sub btnGenerate_Click_1(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            generate()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each case follows the same order: set the wait-form caption, call one service method with
    ''' the chosen date plus sMsg and sbError, close the wait form, then show a message. Cases 3 and
    ''' 4 put sbError in the failure message. The other cases show fixed or localized text.
    ''' </summary>
    Private Sub generate()
        Try
            Dim sMsg As String = ""
            Dim sbError As String = ""
            ' The wait form is opened before the Select, so every case, including Case Else, has
            ' to close it again.
            ShowWaitForm(True)
            ' The case numbers are item positions in cboGenerateType, so reordering its items
            ' changes which import runs. If no item is selected, the index matches no case and
            ' falls to Case Else.
            Select Case cboGenerateType.SelectedIndex

                Case 0
                    'Import Price and Exchange Rate for UT Fund Deutsche
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    ' If EditValue cannot be converted to a Date, CDate throws. That goes to the
                    ' Catch below, which closes the wait form.
                    If FendarenServices.SDFSODEODService.ImportTmpNorrotorDeut(CDate(dtpStartdate.EditValue), sMsg, sbError) = True Then
                        ' The wait form is closed before the modal message box so the box is not
                        ' shown while the splash is still up.
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 1
                    'Import Price and Exchange Rate for UT Fund CIMB
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    If FendarenServices.SDFSODEODService.ImportTmpNorrotorCIMB(CDate(dtpStartdate.EditValue), sMsg, sbError) = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 2
                    'Import NorrotorNAV Into PriceSdf for UT Fund
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    If FendarenServices.SDFSODEODService.ImportNorrotorNAVIntoPriceSdf(CDate(dtpStartdate.EditValue), sMsg, sbError) = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 3
                    'Import Price for UT Fund SCB
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    ' Each Case is its own block scope, so declaring baSuccess again in later
                    ' cases is legal.
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpNorrotorSCB(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import Price for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        ' sbError is shown as-is as the error text.
                        XtraMessageBox.Show(sbError, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 4
                    'Import NAV for UT Fund SCB
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpNorrotorSCBNAV(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import NAV for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(sbError, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 5
                    'Import Exchange Rate for UT Fund SCB
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpNorrotorSCBERate(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import Exchange Rate for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import Exchange Rate for UT Fund Failed", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 6
                    'Import Deutsche NAV History
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpBRAVODEXDeutNAV(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import NAV for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import NAV Failed: missing file or invalid date format", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 7
                    'Import Deutsche Fund Figure
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpBRAVODEXDeutFundFigure(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import Fund Figure for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import Fund Figure Failed: missing file or invalid date format", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 8
                    'Import Deutsche PVR
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT)
                    Dim baSuccess As Boolean = FendarenServices.SDFSODEODService.ImportTmpBRAVODEXDeutPVR(CDate(dtpStartdate.EditValue), sMsg, sbError)
                    If baSuccess = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import PVR for UT Fund Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Import PVR Failed: missing file or invalid date format", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ' Closes the wait form opened above when the index matches no case. Nothing is
                ' imported.
                Case Else
                    ShowWaitForm(False)
            End Select
            ' Runs after every case, success or failure. The Catch below repeats it for the
            ' exception path.
            btnGenerate.Enabled = True
            ' Only the date goes back to the business date. The selected generate type stays, so
            ' the user can run the same import again.
            ReInitialize()
        Catch ex As Exception
            ' Closes the splash first so it does not stay open when an import throws. The
            ' presentation policy then decides whether to rethrow.
            ShowWaitForm(False)
            btnGenerate.Enabled = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This field initializer runs when the control is built, before the constructor body, so the
    ''' business date is fetched once per instance. An exception from the service call here surfaces
    ''' from the constructor and is not caught by Initialize's handler.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' InitializeComponent has to run first, because Initialize and ApplyUIText both use the
    ''' controls it creates.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialize()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Sets label, button and group captions plus super tips from MYLanguage, so the visible text
    ''' follows the current language strings.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_GenerateType
        LabelControl2.Text = MYLanguage.Lbl_AccountingDate
        btnGenerate.Text = MYLanguage.Btn_Generate
        GroupControl1.Text = MYLanguage.Str_PleaseSelectGenerateTypeandDetails

        btnGenerate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Generate, MYLanguage.Stc_Generate)
        cboGenerateType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GenerateType, MYLanguage.Stc_GenerateType)
        dtpStartdate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)

    End Sub

    ''' <summary>
    ''' Clears the generate-type combo's Text and EditValue and sets the date to dtBizDate. Errors
    ''' go through the presentation policy.
    ''' </summary>
    Private Sub Initialize()
        Try
            cboGenerateType.Text = ""
            cboGenerateType.EditValue = ""
            dtpStartdate.EditValue = dtBizDate
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Resets only the date, using the business date cached at construction rather than fetching it
    ''' again.
    ''' </summary>
    Private Sub ReInitialize()
        dtpStartdate.EditValue = dtBizDate
    End Sub

    ''' <summary>
    ''' With True, it closes any open splash before calling ShowForm, so a new wait form never
    ''' stacks on an existing one. ShowForm is given this control as parent and fade-in and fade-out
    ''' enabled. With False, it only closes.
    ''' </summary>
    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Uses SplashScreenManager.Default, so it has to be called while a wait form from
    ''' ShowWaitForm(True) is open. The description is v_sDesc followed by " Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The Using block disposes the mapping form once its modal dialog closes.
    ''' </summary>
    Private Sub BtnMapFund_Click_1(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Using objFrmCTMMapFundList As New FormCTMMapFundList()
                objFrmCTMMapFundList.ShowDialog()
            End Using
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

End Class
