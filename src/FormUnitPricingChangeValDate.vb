' Lets a user move the valuation date of open unit pricing records from one date to another for
' funds chosen in a grid. The fund combo is filled on demand from the common lookup service, with
' an "All Funds" entry put at the top. Search loads records for the chosen fund and value date
' into the grid. Save rechecks every selected grid row against both dates and, only if all of them
' pass, calls the change service once per fund behind a wait form. The two data table fields are
' shared by the search and save handlers, and Save reassigns them for each selected row.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef.RS_SDFCommon
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp

Imports FendarenServiceRef
Public Class FormUnitPricingChangeValDate
    ''' <summary>
    ''' Holds the records found at the current value date; Search binds it to the grid, and Save's
    ''' checks reassign it for each selected row.
    ''' </summary>
    Dim DTUnitPricing As pBoAAAUPricingTrnSelectByCompanyByStateDataTable
    ''' <summary>
    ''' Holds the records already present at the new value date; Save uses it only to refuse a
    ''' change that would collide with them.
    ''' </summary>
    Dim DTUnitPricingNew As pBoAAAUPricingTrnSelectByCompanyByStateDataTable

    ''' <summary>
    ''' Rebinds cmbFund to a fresh lookup. v_sFundCode is the filter text ("%%" from the glyph
    ''' button, the typed text otherwise), and v_sTop is passed straight to the service ("Top" for
    ''' typed text, empty for the button). The fixed filter keeps only funds with ShadowFlag 0 and a
    ''' UPMultiClassType in the listed set.
    ''' </summary>
    Private Sub LoadcmbFundCode(ByVal v_sFundCode As String, ByVal v_sTop As String)
        Try
            Dim LoLookUp As dsSDFCommon.pDynamicLookUpDataTable = FendarenServices.SDFCommonService.GetLookUpDataDynamically("aaAAAFundSdf", "qFundCode", "FundName", "", v_sFundCode, "ShadowFlag = 0 And UPMultiClassType IN (0,3,4)", v_sTop)
            ' An empty result leaves the combo's previous columns and data source in place, and no
            ' popup opens.
            If LoLookUp.Rows.Count > 0 Then
                Dim LoRow As dsSDFCommon.pDynamicLookUpRow = LoLookUp.NewpDynamicLookUpRow()
                ' The "%%" row gives the combo the same all-funds value that the constructor
                ' presets and that Search passes on as the fund code.
                LoRow("qFundCode") = "%%"
                LoRow("FundName") = "All Funds"
                LoLookUp.Rows.InsertAt(LoRow, 0)
                cmbFund.Properties.Columns.Clear()
                cmbFund.Properties.Columns.Add(New LookUpColumnInfo("qFundCode", 250, MYLanguage.Str_FundCode))
                cmbFund.Properties.Columns.Add(New LookUpColumnInfo("FundName", 100, MYLanguage.Str_FundName))
                cmbFund.Properties.DisplayMember = "qFundCode"
                cmbFund.Properties.ValueMember = "qFundCode"
                cmbFund.Properties.DataSource = LoLookUp
                ' Columns are fitted and the popup is opened, so the user can pick from the new
                ' list straight away.
                BestFitColumns(cmbFund)
                cmbFund.ShowPopup()
            End If
        Catch ex As Exception
            ' The policy's result decides whether the exception is rethrown to the caller or
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles cmbFund.ButtonPressed
        ' Only the glyph button reloads the full, unfiltered list.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            LoadcmbFundCode("%%", "")
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFund.ProcessNewValue
        ' Empty text skips the lookup, so the list isn't reloaded with a blank filter.
        If cmbFund.Text <> "" Then
            LoadcmbFundCode(cmbFund.Text.ToString(), "Top")
        End If
    End Sub

    Public Sub New()
        Me.DTUnitPricing = New pBoAAAUPricingTrnSelectByCompanyByStateDataTable
        Me.DTUnitPricingNew = New pBoAAAUPricingTrnSelectByCompanyByStateDataTable
        Me.CenterToScreen()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()
        ' Both dates start at the business date returned by GetBoBizDate(0, 0), so the user
        ' normally changes only one of them.
        DateEditValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        DateEditNewValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Presets the all-funds code, so Search can run without the lookup ever being opened.
        cmbFund.SetMyValue("%%")
    End Sub
    Private Sub ApplyUIText()
        ' Local alias to MYLanguage, which is cleared at the end of the method.
        Dim LoExec As Class_EN_US = MYLanguage
        Me.LblValueDate.Text = LoExec.Lbl_ValueDate
        Me.LblFundCode.Text = LoExec.Lbl_FundCode
        Me.LblNewValueDate.Text = LoExec.Lbl_NewValueDate
        Me.gvColFundCode.Caption = MYLanguage.Col_FundCode
        Me.gvColFundName.Caption = MYLanguage.Col_FundName

        Me.Text = LoExec.Hdr_UPChangeValDate

        Me.LblTitle.Text = LoExec.Hdr_UPChangeValDate

        Me.grpUPTDetails.Text = LoExec.Hdr_ChangeValDate
        Me.grpFundList.Text = LoExec.Hdr_FundDetails

        Me.BtnOk.Text = LoExec.Btn_Save

        Me.BtnSearch.Text = LoExec.Btn_Search

        BtnOk.SuperTip = GetSuperTips(LoExec.Stt_Save, LoExec.Stc_Save)
        DateEditValueDate.SuperTip = GetSuperTips(LoExec.Stt_ValueDate, LoExec.Stc_ValueDate)
        cmbFund.SuperTip = GetSuperTips(LoExec.Stt_FundCode, LoExec.Stc_FundCode)
        DateEditNewValueDate.SuperTip = GetSuperTips(LoExec.Stt_NewValueDate, LoExec.Stc_NewValueDate)


        LoExec = Nothing
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim LbDataAvailable As Boolean = False
        Try
            ' First pass, checks only. Each selected row's fund code is read from the grid's
            ' display text and queried at both dates, with the same fixed arguments that Search
            ' uses.
            For MnIndex = 0 To Me.gcUnitPricingView.SelectedRowsCount - 1
                Me.DTUnitPricingNew = FendarenServices.UnitPricingService.GetUnitPricingTrnByCompanyByState(gcUnitPricingView.GetRowCellDisplayText(gcUnitPricingView.GetSelectedRows(MnIndex), "qFundCode"), "N", True, Me.DateEditNewValueDate.DateTime, 0, "%%", "0|1|2|3|4|5", "%%")
                Me.DTUnitPricing = FendarenServices.UnitPricingService.GetUnitPricingTrnByCompanyByState(gcUnitPricingView.GetRowCellDisplayText(gcUnitPricingView.GetSelectedRows(MnIndex), "qFundCode"), "N", True, Me.DateEditValueDate.DateTime, 0, "%%", "0|1|2|3|4|5", "%%")

                ' Any record already at the new date for this fund stops the whole save.
                If Me.DTUnitPricingNew.Rows.Count > 0 Then
                    MessageBox.Show(String.Format("{0} For Fund {1} Already Exist, Unable to Change Date", Me.DateEditNewValueDate.DateTime, gcUnitPricingView.GetRowCellDisplayText(gcUnitPricingView.GetSelectedRows(MnIndex), "qFundCode")), MYLanguage.Str_UnableSave, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LbDataAvailable = False
                    Exit For
                Else
                    If Me.DTUnitPricing.Rows.Count > 0 Then
                        ' Only the first returned row's CloseFlag is tested; anything other than
                        ' "N" stops the save.
                        If Me.DTUnitPricing(0).CloseFlag <> "N" Then
                            MessageBox.Show("Record Must be in Open State", MYLanguage.Str_UnableSave, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            LbDataAvailable = False
                            Exit For
                        End If
                    Else
                        MessageBox.Show("Record Not Found, Unable to Modify", MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LbDataAvailable = False
                        Exit For
                    End If
                End If
                ' Reached only when the row passes every check; each failure leaves the loop with
                ' the flag False. With no rows selected, the loop never runs and nothing happens,
                ' without any message.
                LbDataAvailable = True
            Next
            ' Changes run only when every selected fund passed, so a failure on, for example, the
            ' third of five selected rows changes none of them.
            If LbDataAvailable = True Then
                ShowWaitForm(True)
                Call SetWaitFormText("Unit Pricing - Change Pricing Date", "Changing Pricing Date.")
                For MnIndex = 0 To Me.gcUnitPricingView.SelectedRowsCount - 1
                    ' The dates are taken from EditValue through CDate here, while the checks
                    ' above used the editors' DateTime.
                    FendarenServices.UnitPricingService.ChangeUnitPricingValDate(gcUnitPricingView.GetRowCellDisplayText(gcUnitPricingView.GetSelectedRows(MnIndex), "qFundCode"), CDate(DateEditValueDate.EditValue), CDate(DateEditNewValueDate.EditValue))
                Next
                ShowWaitForm(False)
                MsgBox(MYLanguage.Str_ValueDateSuccChanged, MsgBoxStyle.Information, MYLanguage.Str_DateChanged)
                ' The grid is cleared so rows that were just moved can't be submitted again; the
                ' user must search again.
                gcUnitPricing.DataSource = Nothing
            End If
        Catch ex As Exception
            Dim LbRethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            ' The wait form is closed before any rethrow, so the splash doesn't stay open after an
            ' error.
            ShowWaitForm(False)
            If LbRethrow Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            gcUnitPricing.DataSource = Nothing
            ' The "N" state and the other fixed arguments match Save's checks, so the grid shows
            ' the same records those checks will query.
            Me.DTUnitPricing = FendarenServices.UnitPricingService.GetUnitPricingTrnByCompanyByState(CStr(Me.cmbFund.EditValue), "N", True, Me.DateEditValueDate.DateTime, 0, "%%", "0|1|2|3|4|5", "%%")
            If Me.DTUnitPricing.Rows.Count > 0 Then
                Me.gcUnitPricing.DataSource = Me.DTUnitPricing
                Me.gcUnitPricingView.BestFitColumns()
            Else
                MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' True closes any wait form already open and then shows FormProcessing over this form; False
    ''' only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                Call SplashScreenManager.CloseForm(False)
                Call SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                Call SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' The caption and description go to the default splash manager, so the wait form must already
    ''' be shown; the description always ends with " Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
End Class
