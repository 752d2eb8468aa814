''' <summary>
''' A user control that lists audit breach transactions in a grid and regenerates audit results for
''' each date in a chosen range. LoadBreachTran runs on load and on the load button: it fetches the
''' current company's rows, binds them to the grid and seeds the date editors from them. The
''' generate button steps from the trade date to the end date, calling the generation service once
''' per date while a wait form shows progress. The business date is read once, when the control is
''' created, and is used both as the empty-data fallback and as the upper bound for the trade date.
''' Every handler sends exceptions to the "PresentationPolicy" policy and rethrows only when that
''' policy asks for it.
''' </summary>
Public Class UcRAGenReport
    ''' <summary>
    ''' Set by the field initializer when the control is created, so the value stays fixed for the
    ''' control's lifetime and a later change of business date is not seen.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, because the controls it labels must
    ''' already exist.
    ''' </summary>
    Private Sub ApplyUIText()
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        btnLoadTran.Text = MYLanguage.Btn_LoadTransaction
        btnBrowse.Text = MYLanguage.Btn_Generate
        BtnAttribute.Text = MYLanguage.Btn_Attribute
        grpApprovalOption.Text = MYLanguage.Hdr_RadarAuditBreachReport

        gvColFundName.Caption = MYLanguage.Col_FundName
        gvAttribute.Caption = MYLanguage.Col_Attribute
        gvColnvType.Caption = MYLanguage.Col_Type
        gvColLimitType.Caption = MYLanguage.Col_LimitType
        gvColmnTestValue.Caption = MYLanguage.Col_TestValue
        gvColmnDeno.Caption = MYLanguage.Col_Denominution
        gvColfMandate.Caption = MYLanguage.Col_Mandate
        gvValueDate.Caption = MYLanguage.Col_ValueDate
        gvHolding.Caption = MYLanguage.Col_Holding

        ' Each tooltip pairs a title string with a content string.
        dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        btnBrowse.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, MYLanguage.Stc_GenerateBreach)
        btnLoadTran.SuperTip = GetSuperTips(MYLanguage.Stt_LoadTransaction, MYLanguage.Stc_LoadTransactionBreach)
        BtnAttribute.SuperTip = GetSuperTips(MYLanguage.Stt_GenAttribute, MYLanguage.Stc_GenAttribute)

    End Sub

    Private Sub LoadBreachTran()
        Try
            Dim ds As New FendarenServiceRef.RS_LimitEngine.DsProGenBo._RadarAuditTrnDataTable

            ds = FendarenServiceRef.FendarenServices.LimitEngineService.GetRadarAuditTrn(g_CurrentCompanyID)
            ' With no rows, the grid keeps whatever it was showing before. Only the trade date is
            ' reset to the business date, and the end date is left unchanged.
            If ds.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NoBreachData, MYLanguage.Str_NoBreachData,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                dtTradeDate.DateTime = dtBoBizDate
            Else
                gcBreachTran.DataSource = ds
                ' The range defaults to the value dates of the first and last rows, in the order
                ' the service returns them.
                dtTradeDate.DateTime = ds(0).ValueDate
                dtEndDate.DateTime = ds(ds.Rows.Count - 1).ValueDate
            End If
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown. A bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UcRAGenReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadBreachTran()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ShowWaitForm()
        Try
            ' Any wait form that is still open is closed first, so only one is shown at a time.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, ByVal v_DtValueDate As Date)
        Try
            ' Shows, for example, "Generating RadarAudit" with "Processing <short date> , Please
            ' wait..." beneath it.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption("Generating " + v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Processing " + v_DtValueDate.ToShortDateString + " , Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToRegenerateRadarAudit,
                               MYLanguage.Str_Regenerate, MessageBoxButtons.YesNo,
                                            MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The trade date must be strictly earlier than the business date. If both are the
                ' 10th, the request is refused.
                If dtBoBizDate <= dtTradeDate.DateTime Then
                    MsgBox(MYLanguage.Str_PleaseSelectADateLesserThantheBusinessDate, vbCritical, MYLanguage.Str_DateError)
                Else
                    ' The grid is cleared so stale rows are not shown after regeneration. It is
                    ' refilled only when the data is loaded again.
                    gcBreachTran.DataSource = Nothing

                    Dim dtDate As Date = dtTradeDate.DateTime
                    Dim dtEndDateX As Date = dtEndDate.DateTime

                    ShowWaitForm()

                    ' True only on the first call of the run and False on every later call, so the
                    ' service can tell where the run starts.
                    Dim bFlagInitial As Boolean = True

                    ' The end date is inclusive. If the end date is before the trade date, no call
                    ' is made, yet "Completed" is still shown.
                    Do Until dtDate > dtEndDateX
                        SetWaitFormText("RadarAudit", dtDate)
                        FendarenServiceRef.FendarenServices.ProcessingService.GenerateRadarAudit(dtDate, bFlagInitial)
                        ' The next date comes from GetWeekDay, and the loop stops once that date
                        ' passes the end date.
                        dtDate = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(dtDate, 1)
                        bFlagInitial = False
                    Loop

                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Generate RadarAudit Completed.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Closes the wait form so it does not stay on screen after a failure partway through
            ' the range.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnLoadTran_Click(sender As Object, e As EventArgs) Handles btnLoadTran.Click
        Try
            LoadBreachTran()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAttribute_Click(sender As Object, e As EventArgs) Handles BtnAttribute.Click
        Try
            FendarenServiceRef.FendarenServices.LimitEngineService.GenRadarAuditAttributes(1)

            DevExpress.XtraEditors.XtraMessageBox.Show("Generate Attributes Completed.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
