' Drives a step-by-step DevExpress wizard for changing a bond's last and next coupon dates (LCD
' and NCD). Choosing a stock code loads the bond's current dates and a three-month window either
' side of each. Leaving the security page lists the coupon transactions dated from the
' change-start date. Entering the coupon page checks the new dates against those windows. The
' process button sends the stock code, the new dates, the reversal date, the change-start date and
' a reversal switch to the processing service in one call. The refresh button then reloads the
' resulting transactions and holdings for the last page.
Imports FendarenServiceRef

Public Class FormBondLCDNCDWizard
    ''' <summary>
    ''' The original LCD and NCD of the selected bond, captured when the stock code changes.
    ''' </summary>
    Private dtOldLCD As Date
    Private dtOldNCD As Date
    ''' <summary>
    ''' Current business date from the utility service, read once in Init; it seeds every date
    ''' picker and is where dtpChangeStart falls back when back-dating is switched off.
    ''' </summary>
    Private dtBizDate As Date
    Private bLCDChanged As Boolean = False
    Private bNCDChanged As Boolean = False
    Private sMstBuyID As String
    ''' <summary>
    ''' Bounds set in cmbStockCode_EditValueChanged, three calendar months either side of the bond's
    ''' stored LCD or NCD; SelectedPageChanging asks for confirmation when a new date falls outside
    ''' them.
    ''' </summary>
    Private dtLCDMin As Date
    Private dtLCDMax As Date
    Private dtNCDMin As Date
    Private dtNCDMax As Date
    Sub New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Me.ApplyUI()
        ' Init must run after ApplyUI and InitializeComponent because it writes to
        ' designer-created pickers; the stock-code combo only gets its handlers afterwards, so
        ' nothing reloads while Init empties it.
        Me.Init()
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
    End Sub
    Private Sub ApplyUI()
        Me.Text = "Bond LCD NCD Process Flow"
        ' Company setting that switches the accrued column captions between the profit and
        ' interest wording; the local name is used only for that choice.
        Dim ReversalFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")
        btnProcess.Text = MYLanguage.Btn_Process
        BtnRefresh.Text = MYLanguage.Btn_Refresh
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblBndName.Text = MYLanguage.Lbl_BondName
        LabelLCD.Text = MYLanguage.Lbl_LCD
        LblNCD.Text = MYLanguage.Lbl_NCD
        LabelReversalDt.Text = MYLanguage.Lbl_ReversalDate
        LabelChangeEffective.Text = MYLanguage.Lbl_EffectiveFrom
        ChkChangeBackDate.Text = MYLanguage.Str_BackDated
        LblCouponTrn.Text = "The above listed coupon will be reverse please choose the reversal date"
        LblProcess.Text = "<-- Please click on the process button to confirm the changes"
        LblProcess2.Text = "Please press the refresh button once process done -->"
        WelcomeWizardPage.Text = "Welcome to Changing Bond LCD NCD Wizard"
        WelcomeWizardPage.IntroductionText = "This wizard simplifies the chaning Bond LCD NCD steps."
        WPGBondSecurity.Text = "Bond Security Details"
        WPGBondSecurity.DescriptionText = "Please change the Bond LCD or NCD in Security Setting accordingly"
        WPGBndCouponTrn.Text = "Bond Transaction"
        WPGBndCouponTrn.DescriptionText = "List down all the related coupon record(s)"
        WPGBondMstHst.Text = "Result after Changed"
        WPGBondMstHst.DescriptionText = "Showing result after changing on the LCD or/and NCD"

        gvColEventID.Caption = MYLanguage.Col_EventTrxID
        gvColEventID1.Caption = MYLanguage.Col_EventTrxID
        gvColFundC.Caption = MYLanguage.Col_Fund
        gvColFundC1.Caption = MYLanguage.Col_Fund
        gvColUFV.Caption = MYLanguage.Col_Unit
        gccAccDate.Caption = MYLanguage.Col_AccDate
        gccAccDate1.Caption = MYLanguage.Col_AccDate
        If ReversalFlag Then
            gccAccInt.Caption = MYLanguage.Col_AccruedProfit
            gccAccInterest1.Caption = MYLanguage.Col_AccruedProfit
            GcAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
        Else
            gccAccInt.Caption = MYLanguage.Col_AccruedInterest
            gccAccInterest1.Caption = MYLanguage.Col_AccruedInterest
            GcAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        End If
        gccMasterBuyID.Caption = MYLanguage.Col_MasterID
        gccLCD.Caption = MYLanguage.Col_LCD
        gccNCD.Caption = MYLanguage.Col_NCD
        gvColMasterID.Caption = MYLanguage.Col_MasterID
        gvColMstFund.Caption = MYLanguage.Col_Fund
        gvColMstUFV.Caption = MYLanguage.Col_Unit
        gccMstLCD.Caption = MYLanguage.Col_LCD
        gccMstNCD.Caption = MYLanguage.Col_NCD
        ChkAvoidChanges.Text = MYLanguage.Str_AvoidtheReversal
        GrpTransChanged.Text = "Transaction after amendment"
        GrpMaster.Text = "Master holding after amendment"
        CompletionWizardPageLCDNCD.ProceedText = "Please find the above related records after amendment. " & Environment.NewLine & "To close this wizard, click Finish"
    End Sub

    Private Sub Init()
        cmbStockCode.EditValue = ""
        ' Every date picker starts on the business date, and the change-start picker stays
        ' disabled until the back-dated box is ticked.
        dtBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpLCD.DateTime = dtBizDate
        dtpNCD.DateTime = dtBizDate
        DTPReversalDate.DateTime = dtBizDate
        dtpChangeStart.DateTime = dtBizDate

        dtpChangeStart.Enabled = False
        ChkChangeBackDate.Checked = False
    End Sub
    ''' <summary>
    ''' Fills a lookup control, selected by its Name, so only the stock-code combo loads anything
    ''' here. The list is bond securities whose maturity is on or after the current business date,
    ''' narrowed by v_skey when one is given.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim _ctrlProp = v_ObjCtrl.Properties
        Dim ds As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "cmbStockCode"
                    ModClientUtility.QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey, "qProductType = 'BND' and MaturityDate >='" & ModClientUtility.DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the full list (no search key) and opens the popup;
            ' other buttons are ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that is not in the current list is reused as the search key, so the
            ' lookup reloads filtered by what the user typed before the popup opens.
            If sender.text <> Nothing Then
                Call LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Refresh for the result page: shows coupon transactions from the change-start date and the
    ''' master holdings of the selected bond, for use after the process step has run.
    ''' </summary>
    Private Sub LoadChangedTrnMstHst() Handles BtnRefresh.Click
        Try
            Dim dsTransaction As New RS_RadarBond.DsProGenBo.BoAAAPositionTrnDataTable 'all the coupon related since change date
            Dim dsHolding As New RS_RadarBond.DsProGenBo.BoAAAPositionMstHstDataTable
            Dim ChangeDate As Date

            GrpTransChanged.Text = "All Coupon transaction(s) generated"

            ChangeDate = dtpChangeStart.DateTime

            dsTransaction = FendarenServices.RadarBondService.GetBNDCounponTrn(cmbStockCode.EditValue, ChangeDate)
            GCChangedTrans.DataSource = dsTransaction
            GVChangedTrans.BestFitColumns()

            ' Holdings are asked for at the business date first; when that returns no rows the NCD
            ' chosen in the picker is tried as the history date. The third argument is passed as
            ' "%%" in both calls.
            dsHolding = FendarenServices.RadarBondService.GetHoldingbyHistDateStockFund(dtBizDate, cmbStockCode.EditValue, "%%")
            If dsHolding.Rows.Count < 1 Then
                dsHolding = FendarenServices.RadarBondService.GetHoldingbyHistDateStockFund(dtpNCD.DateTime, cmbStockCode.EditValue, "%%")
            End If

            GcMstHst.DataSource = dsHolding
            GVMstHSt.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fires before the page changes, with e.Page being the page being left. Leaving the security
    ''' page loads the coupons dated from the change-start date, so the next page shows what the
    ''' change would touch.
    ''' </summary>
    Private Sub WCBondLCDNCD_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WCBondLCDNCD.NextClick
        Try
            Dim dsTransaction As New RS_RadarBond.DsProGenBo.BoAAAPositionTrnDataTable
            If IsNothing(cmbStockCode.EditValue) Then
                Exit Sub
            End If
            Select Case e.Page.Name
                Case "WPGBondSecurity"
                    dsTransaction = FendarenServices.RadarBondService.GetBNDCounponTrn(cmbStockCode.EditValue, dtpChangeStart.DateTime)
                    gcRelatedTrnEdit.DataSource = dsTransaction
                    gvRelatedTrnEdit.BestFitColumns()
                    ' With no coupons there is nothing to reverse, so the reversal date is locked;
                    ' otherwise it is unlocked. ChkAvoidChanges can later override this either
                    ' way.
                    If dsTransaction.Rows.Count < 1 Then
                        GcRelatedTrans.Text = "No Coupon found"
                        DTPReversalDate.Enabled = False
                    Else
                        GcRelatedTrans.Text = "Coupon Listing"
                        DTPReversalDate.Enabled = True
                    End If
                Case "WPGBndCouponTrn"

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Here e.Page is the page about to be shown, so these checks run on every move into the coupon
    ''' page, including moving back to it. Checks run LCD, NCD, then change-start; the first one
    ''' that cancels exits, so e.Cancel ends up set by the last check reached.
    ''' </summary>
    Private Sub WCBondLCDNCD_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WCBondLCDNCD.SelectedPageChanging
        Try
            Select Case e.Page.Name
                Case "WPGBndCouponTrn"
                    ' Init sets the combo to an empty string, so the wizard cannot reach the
                    ' coupon page until a stock code is chosen.
                    If CType(cmbStockCode.EditValue, Object) = "" Then
                        e.Cancel = True

                        Exit Sub
                    End If
                    ' A date outside the window only asks for confirmation; OK clears the error
                    ' and continues, Cancel keeps the user on the current page and leaves the
                    ' message on the picker.
                    If dtpLCD.DateTime > dtLCDMax Or dtpLCD.DateTime < dtLCDMin Then
                        If MsgBox("LCD change interval is more than 3 months, would you like to continue this changes?", MsgBoxStyle.OkCancel, "Confirm Changes") = MsgBoxResult.Ok Then
                            e.Cancel = False
                            dtpLCD.ErrorText = ""
                        Else
                            e.Cancel = True
                            dtpLCD.ErrorText = "LCD change interval cannot more than 3 months, please contact administrator for this changes"
                            Exit Sub
                        End If
                    Else
                        e.Cancel = False
                        dtpLCD.ErrorText = ""
                    End If
                    If dtpNCD.DateTime > dtNCDMax Or dtpNCD.DateTime < dtNCDMin Then
                        If MsgBox("NCD change interval is more than 3 months, would you like to continue this changes?", MsgBoxStyle.OkCancel, "Confirm Changes") = MsgBoxResult.Ok Then
                            e.Cancel = False
                            dtpNCD.ErrorText = ""
                        Else
                            e.Cancel = True
                            dtpNCD.ErrorText = "NCD change interval cannot more than 3 months, please contact administrator for this changes"
                            Exit Sub
                        End If
                    Else
                        e.Cancel = False
                        dtpNCD.ErrorText = ""
                    End If
                    ' The change-start date may not be earlier than the new LCD; an equal date is
                    ' accepted.
                    If dtpChangeStart.DateTime < dtpLCD.DateTime Then
                        e.Cancel = True
                        dtpChangeStart.ErrorText = "Selected Back Date is incorrect"
                        Exit Sub
                    Else
                        e.Cancel = False
                        dtpChangeStart.ErrorText = ""
                    End If
                Case "WPGBondMstHst"

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen bond's name and current LCD and NCD into the form and derives the
    ''' confirmation windows. An empty value exits early, keeping the previous bond's values.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            Dim dsBNDSec As New RS_SDFBond.dsSDFBond.viewaaBNDSecuritySDFDataTable

            If cmbStockCode.EditValue = "" Then
                Exit Sub
            End If
            ' The first row of the lookup is used; the stock code is expected to match at least
            ' one security row.
            Dim BNDSecRow As RS_SDFBond.dsSDFBond.viewaaBNDSecuritySDFRow = FendarenServices.SDFBondService.GetBndSecuritysByStockCodeView(cmbStockCode.EditValue)(0)

            TxtBndName.Text = BNDSecRow.Description
            dtpLCD.DateTime = BNDSecRow.LCD
            ' DateAdd moves by calendar months and clamps to the month's last day, so an LCD on
            ' day 31 plus three months into a 30-day month lands on day 30.
            dtLCDMax = DateAdd(DateInterval.Month, 3, BNDSecRow.LCD)
            dtLCDMin = DateAdd(DateInterval.Month, -3, BNDSecRow.LCD)
            dtOldLCD = BNDSecRow.LCD
            dtpNCD.DateTime = BNDSecRow.NCD
            dtNCDMax = DateAdd(DateInterval.Month, 3, BNDSecRow.NCD)
            dtNCDMin = DateAdd(DateInterval.Month, -3, BNDSecRow.NCD)
            dtOldNCD = BNDSecRow.NCD
            BNDSecRow = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sends all wizard inputs in one service call while a wait form is shown; the wait form is
    ''' also closed on the failure path so it does not stay open after an error.
    ''' </summary>
    Private Sub btnProcess_Click(sender As Object, e As EventArgs) Handles btnProcess.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Updating Bond LCD NCD", "Stock Code: " & cmbStockCode.EditValue & ".")
            ' The last argument is the negation of ChkAvoidChanges: ticked sends False, unticked
            ' sends True.
            FendarenServices.ProcessingService.UpdateBndLCDNCD(cmbStockCode.EditValue, dtpLCD.DateTime, dtpNCD.DateTime, DTPReversalDate.DateTime, dtpChangeStart.DateTime, IIf(ChkAvoidChanges.Checked, False, True))
            ShowWaitForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show("Update Bond LCD NCD Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpLCD_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpLCD.Validating
        Try
            ' Exits when no bond has been loaded yet, since the bounds are then still the default
            ' Date value.
            If dtLCDMax = Nothing Or dtLCDMin = Nothing Then
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpNCD_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpNCD.Validating
        Try
            If dtNCDMax = Nothing Or dtNCDMin = Nothing Then
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ticking the back-dated box unlocks the change-start picker; unticking resets it to the
    ''' business date, so a stale back date is not submitted.
    ''' </summary>
    Private Sub ChkChangeBackDate_CheckedChanged(sender As Object, e As EventArgs) Handles ChkChangeBackDate.CheckedChanged
        Try
            dtpChangeStart.Enabled = ChkChangeBackDate.Checked
            If ChkChangeBackDate.Checked = False Then
                dtpChangeStart.DateTime = dtBizDate
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ticking this box locks the coupon list and reversal date; unticking unlocks both, even when
    ''' the coupon page earlier locked the reversal date because no coupons were found.
    ''' </summary>
    Private Sub ChkAvoidChanges_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAvoidChanges.CheckedChanged
        Try
            If ChkAvoidChanges.Checked = True Then
                GcRelatedTrans.Enabled = False
                DTPReversalDate.Enabled = False
            Else
                GcRelatedTrans.Enabled = True
                DTPReversalDate.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Any open splash is closed before a new one is shown, so repeated calls leave at most one
    ''' processing form open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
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
    ''' Updates the shared default splash manager, so it has visible effect only after
    ''' ShowWaitForm(True); the description always ends with a fixed "Please wait..." suffix.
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
