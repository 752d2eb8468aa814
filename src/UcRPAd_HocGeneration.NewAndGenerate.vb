' Runs one ad hoc back-office job at a time, chosen by the index of cboGenerateType, and reports
' the result in a message box. The constructor groups the input controls each job relies on into
' arrays before Initialize and ApplyUIText run. generate opens a wait form, reads values from the
' shared editors (dates, fund, fund group, stock code, cycle), calls the matching service, closes
' the wait form and shows a result message. It then clears control errors, re-enables btnGenerate
' and calls ReInitialize. UpdateAdHocRemarks lets other code write into txtRemarks, whose text
' jobs 7 and 10 pass to their services.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Typed table from the service reference, shaped for matured cash holdings that were missed
    ''' and still need a maturity entry; one instance is created with the control.
    ''' </summary>
    Private DTCashMstHst As New FendarenServiceRef.RS_CashService.DsProGenBo.spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable
    ''' <summary>
    ''' Business date taken once, when the control instance is built, from GetBoBizDate(0, 0); it
    ''' does not refresh if the control stays open across a date change.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        InitializeComponent()
        ' The arrays are built after InitializeComponent because the designer creates the controls
        ' there; before that call every element would be Nothing.
        objValidate = New Object() {cmbStockCode, cmbFundCode, cboStockCycle}
        objValidateCsh = New Object() {cboGenerateType, cboStockCycle, dtpStartdate}
        ' Typed as FendarenLookUpEdit arrays, so only lookup editors of that type can be listed
        ' here.
        objValSplitFee = New FendarenControls.FendarenLookUpEdit() {cmbFundCode, cmbPaymentType}
        objValCurrencyShadow = New FendarenControls.FendarenLookUpEdit() {cmbFundCode}
        ' Empty on purpose in this layout: the bond security upload takes no values from the
        ' editors.
        objValBondSecurity = New Object() {}
        objValDEComputation = New Object() {dtpStartdate, dtpEnddate, cmbFundGrpCode}
        objValUpdateInvestmentType = New Object() {cmbStockCode, cmbFundCode, dtpStartdate, cmbMasterId, cmbInvtype}
        objValFundFee = New Object() {dtpStartdate, dtpEnddate, cmbFundGrpCode}
        objValRollGL = New Object() {dtpStartdate, dtpEnddate, cmbFundCode}
        objValiBloomIntUFV = New DevExpress.XtraEditors.DateEdit() {dtpStartdate}
        ' Typed as ButtonEdit, which holds a date editor and a lookup editor as well as the folder
        ' button editor, since DevExpress derives both from ButtonEdit.
        objISSHoldingReport = New DevExpress.XtraEditors.ButtonEdit() {dtpStartdate, cmbFundGrpCode, btnEditSelectFolder}
        Initialize()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Runs the job that matches cboGenerateType.SelectedIndex (0 to 22); any other index runs
    ''' nothing but still reaches the reset steps after the Select. v_sMsg and v_sErr start empty
    ''' and are filled by whichever service the branch calls.
    ''' </summary>
    Private Sub generate()
        Try
            Dim v_sMsg As String = ""
            Dim v_sErr As String = ""
            ' The wait form is opened once here; each branch closes it itself before its message
            ' box, and the Catch closes it if a call throws.
            ShowWaitForm(True)
            ' The case numbers follow the order of the items in cboGenerateType, so adding or
            ' reordering items there means renumbering the cases.
            Select Case cboGenerateType.SelectedIndex
                Case 0
                    SetWaitFormText(MYLanguage.Str_GenBondCoupon, "")
                    'Coupon generation
                    FendarenServices.ProcessingService.GenerateBndCoupon(cboStockCycle.SelectedIndex, v_sMsg, Nothing, dtpStartdate.DateTime, cmbStockCode.EditValue, CStr(IIf(cmbFundCode.EditValue = "%%", Nothing, cmbFundCode.EditValue)))
                    ShowWaitForm(False)
                    XtraMessageBox.Show(MYLanguage.Str_CouponGenerated, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 1
                    SetWaitFormText(MYLanguage.Str_GenBondMaturity, "")
                    'Bond Maturity
                    FendarenServices.ProcessingService.GenerateBndMaturity(cboStockCycle.SelectedIndex, v_sMsg, Nothing, dtpStartdate.DateTime, IIf(cmbStockCode.EditValue = "", Nothing, cmbStockCode.EditValue), IIf(cmbFundCode.EditValue = "%%", Nothing, cmbFundCode.EditValue))
                    ShowWaitForm(False)
                    XtraMessageBox.Show(v_sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 2
                    SetWaitFormText(MYLanguage.Str_GenCashMaturity, "")
                    'Money Market Maturity
                    Dim DTCshHst As New DataTable
                    'Start Added Process for missout Mature Data
                    GetDataToGenerateMMTrn(DTCshHst)
                    'End Added Process for missout Mature Data
                    If DTCshHst.Rows.Count > 0 Then
                        FendarenServices.ProcessingService.GenSpecialCshMaturity(CInt(cboStockCycle.SelectedIndex), v_sMsg, Nothing, DTCshHst)
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_GenCshMaturityDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_RecordNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Case 3
                    Dim v_iUTFlg As Integer
                    ' Maps the radio index to the flag sent to the service: 0 gives -1, 1 gives 0,
                    ' 2 gives 1; any other index leaves the default 0.
                    Select Case rgUTFlag.SelectedIndex
                        Case 0
                            v_iUTFlg = -1
                        Case 1
                            v_iUTFlg = 0
                        Case 2
                            v_iUTFlg = 1
                    End Select
                    ' Choosing one fund overrides the radio choice, e.g. fund "ABC" with radio
                    ' index 2 still sends -1; the radio value only counts when the fund is "%%".
                    If cmbFundCode.EditValue <> "%%" Then v_iUTFlg = -1
                    Dim v_i As Integer
                    SetWaitFormText(MYLanguage.Str_SplitFee, "")
                    ' v_i comes back as the number of records split: 0 shows the no-record
                    ' message, while 5 is inserted into Str_SplitFeeDoneMsg.
                    FendarenServices.ProcessingService.SplitServNGSTFee(cmbFundCode.EditValue, dtpStartdate.EditValue, cmbPaymentType.EditValue, dtpPaymentDate.EditValue, chkPayment.Checked, v_iUTFlg, v_i)
                    ShowWaitForm(False)
                    If v_i = 0 Then
                        MessageBox.Show(MYLanguage.Str_NoRecordFoundMsg & "!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(String.Format(MYLanguage.Str_SplitFeeDoneMsg, v_i), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case 4
                    SetWaitFormText(MYLanguage.Str_TransferFXGains, "")
                    ' Success and failure show the same trimmed v_sMsg and v_sErr joined by a line
                    ' break; only the caption and icon differ.
                    If FendarenServices.ProcessingService.TransferRealFX(cmbFundCode.EditValue, dtpStartdate.EditValue, v_sMsg, v_sErr) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(Trim(v_sMsg) & vbNewLine & Trim(v_sErr), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(Trim(v_sMsg) & vbNewLine & Trim(v_sErr), MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 5
                    ' The wait text names the fund being processed, e.g. the fund label, a space,
                    ' the code and a full stop.
                    SetWaitFormText(MYLanguage.Str_GenCurrencyShadow, MYLanguage.Lbl_FundCode & " " & cmbFundCode.EditValue & ".")
                    FendarenServices.ProcessingService.GenerateCurrencyShadow(cmbFundCode.EditValue, dtpStartdate.DateTime)
                    ShowWaitForm(False)
                    XtraMessageBox.Show(MYLanguage.Str_ShadowPortGen, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 6
                    SetWaitFormText(MYLanguage.Str_UploadBndSec, "")
                    ' The source path is looked up through GetDesc for the UploadBndSec entry;
                    ' this branch closes the wait form but shows no confirmation.
                    FendarenServices.ProcessingService.ImportBndSecFrmBloombergTxt(FendarenServices.UtilityService.GetDesc("Path", "aaAAAPriceUploadSdf", "qFunctionName", "UploadBndSec", ""), "", "")
                    ShowWaitForm(False)
                Case 7
                    ' Both dates are shown as dd-MMM-yyyy in the wait text; the service gets the
                    ' full DateTime values.
                    SetWaitFormText(MYLanguage.Str_GenDE, String.Format(MYLanguage.Str_GenFromToDate, dtpStartdate.DateTime.ToString("dd-MMM-yyyy"), dtpEnddate.DateTime.ToString("dd-MMM-yyyy")))
                    ' Whatever text is in txtRemarks (for example, text set by UpdateAdHocRemarks)
                    ' goes to the service; on failure v_sErr becomes the message body.
                    If FendarenServices.ProcessingService.GenerateDistributionEqualisationtoMJ(dtpStartdate.DateTime, dtpEnddate.DateTime, cmbFundGrpCode.EditValue, txtRemarks.Text, v_sErr) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_GenDEDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Str_GenDEFailed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 8
                    ' LabelCurrentInvtype.Text serves as the current investment type both in the
                    ' wait text and in the update call, so it must already show the master's
                    ' present type.
                    SetWaitFormText(MYLanguage.Str_UpdInvType, String.Format(MYLanguage.Str_UpdInvTypeDescMsg, cmbMasterId.EditValue, LabelCurrentInvtype.Text, cmbInvtype.EditValue))
                    FendarenServices.ProcessingService.UpdateInvestmentType(cmbMasterId.EditValue, dtpStartdate.DateTime, cmbInvtype.EditValue, LabelCurrentInvtype.Text)
                    ShowWaitForm(False)
                    XtraMessageBox.Show(String.Format(MYLanguage.Str_UpdInvTypeDone, dtpStartdate.DateTime.ToString("dd-MMM-yyyy")), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 9
                    SetWaitFormText(MYLanguage.Str_GenFundAccrualFee, String.Format(MYLanguage.Str_GenFromToDate, dtpStartdate.DateTime.ToString("dd-MMM-yyyy"), dtpEnddate.DateTime.ToString("dd-MMM-yyyy")))
                    Dim v_i As Integer = 0
                    ' v_i returns the count of accrual records; 0 shows the no-record message,
                    ' otherwise the count and the start date fill the done message.
                    FendarenServices.ProcessingService.GenFundAcrrualFee(cmbFundGrpCode.EditValue, dtpStartdate.EditValue, dtpEnddate.EditValue, True, v_i)
                    ShowWaitForm(False)
                    If v_i = 0 Then
                        XtraMessageBox.Show(MYLanguage.Str_NoRecordFoundMsg & "!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show(String.Format(MYLanguage.Str_GenFundAccrualFeeDone, v_i, dtpStartdate.DateTime.ToString("dd-MMM-yyyy")), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case 10
                    SetWaitFormText(MYLanguage.Str_GenBloombergIntUFV, "")
                    If FendarenServices.ProcessingService.GenerateBloombergIntegrationUnits(dtpStartdate.EditValue, txtRemarks.Text) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_GenBloombergIntUFVDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_GenBloombergIntUFVFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 11
                    SetWaitFormText(MYLanguage.Str_RollGlCode, "")
                    If FendarenServices.ProcessingService.RollGLCode(cmbFundCode.EditValue, dtpStartdate.EditValue, dtpEnddate.EditValue) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_RollGlCodeDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_RollGlCodeFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 12
                    Dim v_DTDivNMarketCap As New DataTable
                    SetWaitFormText(MYLanguage.str_UploadMarketCapital, "")
                    'Text Format
                    'Start(Step 1): Read & Convert from Text File to DataTable Format
                    v_DTDivNMarketCap = ImportDivNMarketCap()
                    'End(Step 1): Read & Convert from Text File to DataTable Format
                    Dim v_strErr As String
                    'Start(Step 2): Call Function of updating and inserting to Share_Trn
                    v_strErr = FendarenServices.ProcessingService.ImportMarketCapNYield(v_DTDivNMarketCap, v_strErr)
                    'End(Step 2): Call Function of updating and inserting to Share_Trn
                    ShowWaitForm(False)
                    ' The service's return value replaces v_strErr: Nothing means the import
                    ' failed, while any returned text, even an error text, is shown with the
                    ' information icon.
                    If IsNothing(v_strErr) Then
                        XtraMessageBox.Show(MYLanguage.str_FailImport, MYLanguage.str_UploadMarketCapital, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        XtraMessageBox.Show(v_strErr, MYLanguage.str_UploadMarketCapital, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case 13
                    SetWaitFormText("ISS Holding Report", "")
                    ' The report arrives as a stream and is disposed by this Using block once it
                    ' has been copied to disk.
                    Using v_ReportStream As IO.Stream = FendarenServices.UtilityService.GenerateAndDownloadISSHoldingReport(DirectCast(dtpStartdate.EditValue, Date), cmbFundGrpCode.EditValue)
                    ' The file name is a fixed prefix plus the start date as month, day and
                    ' four-digit year with no separators, then ".txt", so one run per date always
                    ' targets the same name.
                    Dim FileName As String = "1937 ROMPMY " & DirectCast(dtpStartdate.EditValue, Date).ToString("MMddyyyy") & ".txt"
                    Dim SavePath As String = IO.Path.Combine(CStr(btnEditSelectFolder.EditValue), FileName)

                    ' An existing file is made Normal first so that a read-only copy can still be
                    ' deleted; the delete is needed because CreateNew below throws if the file
                    ' exists.
                    If IO.File.Exists(SavePath) Then
                        IO.File.SetAttributes(SavePath, IO.FileAttributes.Normal)
                        IO.File.Delete(SavePath)
                    End If

                    ' CreateNew plus the earlier delete means each run writes a fresh file rather
                    ' than appending to an old one.
                    Using fileStream As New IO.FileStream(SavePath, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite)
                        v_ReportStream.CopyTo(fileStream)
                    End Using
                    ' The wait form closes inside the Using block, after the copy has finished and
                    ' the output file has been closed.
                    ShowWaitForm(False)
                    XtraMessageBox.Show("File has been downloaded successfully to the path " & SavePath, "ISS Holding Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                Case 14
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT, "")
                    ' Cases 14, 15 and 16 share the same wait text and result messages and differ
                    ' only in the service call; v_sMsg is not shown in any of them.
                    If (FendarenServices.SDFSODEODService.ImportTmpNorrotorDeut(dtpStartdate.EditValue, v_sMsg, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 15
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT, "")
                    If (FendarenServices.SDFSODEODService.ImportTmpNorrotorCIMB(dtpStartdate.EditValue, v_sMsg, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 16
                    SetWaitFormText(MYLanguage.Str_ImpPriceExchUT, "")
                    If (FendarenServices.SDFSODEODService.ImportNorrotorNAVIntoPriceSdf(dtpStartdate.EditValue, v_sMsg, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpPriceExchUTFailed, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 17
                    SetWaitFormText(MYLanguage.Str_ImpUOBKHCcyFile, "")
                    ' The rate import gets fixed arguments 0, "" and 0 plus the start date; on
                    ' failure v_sErr from the service is shown.
                    If (FendarenServices.SDFSODEODService.ImportCcyRatesUOBKH(0, "", 0, v_sMsg, v_sErr, dtpStartdate.EditValue) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpUOBKHCcyFileDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 18
                    SetWaitFormText(MYLanguage.Str_ImpUOBMStarFile, "")
                    ' This import takes nothing from the editors; only the returned flag and
                    ' v_sErr decide the message.
                    If (FendarenServices.SDFSODEODService.ImportUOBMStarFiles(v_sMsg, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_ImpUOBMStarFileDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 19
                    SetWaitFormText(MYLanguage.Str_UpdMStarToStatic, "")

                    If (FendarenServices.SDFSODEODService.UpdateUploadStaticNPriceFromMStar(v_sMsg, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_UpdMStarToStaticDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 20
                    SetWaitFormText(MYLanguage.Str_GenerateMarginInterest, "")
                    ' The cycle is sent as the raw index of cboStockCycle, together with the date
                    ' range and fund group.
                    If (FendarenServices.SDFSODEODService.CalcNPostMarginInterestByDateRange(dtpStartdate.EditValue, dtpEnddate.EditValue, cmbFundGrpCode.EditValue, cboStockCycle.SelectedIndex, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show(MYLanguage.Str_GenerateMarginInterestDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 21
                    SetWaitFormText("Import Security Holiday", "")
                    ' SecurityHolidayUpload sets v_sErr, which is shown when it returns False.
                    If (SecurityHolidayUpload(v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Case 22
                    SetWaitFormText("Generate Daily Scheduler Report", "")
                    ' The export format is the visible text of cmbExportType, not an index or key.
                    If (FendarenServices.RadarReportService.GenerateDailySchedulerReport(cmbExportType.Text, dtpStartdate.EditValue, v_sErr) = True) Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        XtraMessageBox.Show(v_sErr, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

            End Select
            ' Reached only when no exception was thrown: validation marks are cleared, the button
            ' is enabled again and the editors are reset for the next run.
            RemoveControlError()
            btnGenerate.Enabled = True
            ReInitialize()


        Catch ex As Exception
            ' On an exception the wait form is closed and the button re-enabled before the policy
            ' decides; when HandleException returns True the original exception is rethrown.
            ShowWaitForm(False)
            btnGenerate.Enabled = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Public entry that writes a result string into txtRemarks; any exception goes to the same
    ''' presentation policy as generate.
    ''' </summary>
    Public Sub UpdateAdHocRemarks(ByVal v_sResult As String)
        Try
            txtRemarks.Text = v_sResult
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
