' Runs a set of end-of-day reasonableness checks (NAV change, transaction market value, holding
' change, incomplete valuation and corporate events) for a value date against a last value date,
' and shows each result in its own grid tab. Five company settings, read once per form instance,
' control two things: a value of exactly "False" hides a tab, and a value of "True" or "0" runs
' its query. Any other value leaves the tab visible but never filled. The constructor sets the
' dates and the cycle lookup, then Init hides the disabled tabs. Queries run when the form is
' first shown, again on each Generate click, and double-clicking a valuation row opens a per-fund
' listing.
Imports FendarenCommonLib
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Public Class FormCheckTran
    ''' <summary>
    ''' These field initializers run before the constructor body, so every new form makes five
    ''' settings calls, and the values stay fixed for the form's lifetime.
    ''' </summary>
    Private sNAVCheck As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCheckNAV")
    Private sHldCheck As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCheckHolding")
    Private sValCheck As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCheckValuation")
    Private sTranMVCheck As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCheckTran")
    Private sCorpEvtCheck As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCheckCorpEvt")
    ''' <summary>
    ''' InitializeComponent must run first because ApplyUIText and the handler wiring touch designer
    ''' controls. The two date offsets (-1 and 0 in the second argument) seed the last value date
    ''' and the value date that every check reads.
    ''' </summary>
    Public Sub New(ByVal v_iCycle As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        AddHandler Me.CmbCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        dtpLstValDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
        DateEditValDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' LoadCMB matches on the upper-cased control name "CMBCYCLE" to fill the cycle list.
        ' Selecting index 0 gives the valuation check a cycle value even before the user picks
        ' one.
        LoadCMB(CmbCycle, Nothing)
        CmbCycle.ItemIndex = 0
        Dim tBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(v_iCycle, 0)
        Init()
    End Sub
    ''' <summary>
    ''' Only the exact string "False" hides a tab, while LoadTranCheck queries only on "True" or
    ''' "0", so the two tests must be kept in step when a setting value changes.
    ''' </summary>
    Private Sub Init()

        If sNAVCheck = "False" Then
            XtraTabPageNAVChange.PageVisible = False
        End If
        If sHldCheck = "False" Then
            XtraTabPageHoldingChg.PageVisible = False
        End If
        If sValCheck = "False" Then
            XtraTabPageValCheck.PageVisible = False
        End If
        If sTranMVCheck = "False" Then
            XtraTabPageTrnMV.PageVisible = False
        End If
        If sCorpEvtCheck = "False" Then
            XtraTabPageCorpEvtCheck.PageVisible = False
        End If

    End Sub
    ''' <summary>
    ''' The grids' fund code columns (gcFundCode, gcvFundCode, gcNFundCode, gccFundCode) all take
    ''' the same Col_FundCode caption. The SuperTips pair a title string (Stt_) with a content
    ''' string (Stc_).
    ''' </summary>
    Private Sub ApplyUIText()
        lblLastValueDate.Text = MYLanguage.Lbl_LastValueDate
        lblValueDate.Text = MYLanguage.Lbl_ValueDate
        XtraTabPageNAVChange.Text = MYLanguage.Hdr_NAVChange
        XtraTabPageTrnMV.Text = MYLanguage.Hdr_TranMV
        XtraTabPageHoldingChg.Text = MYLanguage.Hdr_HoldingCHange
        XtraTabPageValCheck.Text = MYLanguage.Hdr_ValuationCheck
        XtraTabPageCorpEvtCheck.Text = MYLanguage.Str_CorpEvtCheck
        gcFundCode.Caption = MYLanguage.Col_FundCode
        gcNAVCheck.Caption = MYLanguage.Col_NAVCheck
        gcTNAV.Caption = MYLanguage.Col_TNAV
        gcYNAV.Caption = MYLanguage.Col_YNAV
        gcTMVNCost.Caption = MYLanguage.Col_TMVCost
        gcYMVNCost.Caption = MYLanguage.Col_YMVCost
        gcPreAcq.Caption = MYLanguage.Col_PreAcq
        gcTCapital.Caption = MYLanguage.Col_TCapital
        gcTRealizedGain.Caption = MYLanguage.Col_TRealizedGain
        gcTExpenses.Caption = MYLanguage.Col_TExpenses
        gcT9.Caption = MYLanguage.Col_T9
        gcTCF.Caption = MYLanguage.Col_TCF
        gcperc.Caption = MYLanguage.Col_Percentage
        gcEventTrxID.Caption = MYLanguage.Col_TranID
        gcSCNetProceed.Caption = MYLanguage.Col_SCNetProceed
        gcTrnCode.Caption = MYLanguage.Col_TranCode
        gcProductType.Caption = MYLanguage.Col_ProductType
        gcSettCurrency.Caption = MYLanguage.Col_SettleCurrency
        gcTradeDate.Caption = MYLanguage.Col_TradeDate
        gcAccDate.Caption = MYLanguage.Col_AccDate
        gcTranPrice.Caption = MYLanguage.Col_TranPrice
        gcStockCode.Caption = MYLanguage.Col_StockCode
        gcvFundCode.Caption = MYLanguage.Col_FundCode
        gcUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        gcMarketPrice.Caption = MYLanguage.Col_MarketPrice
        gcMarketValue.Caption = MYLanguage.Col_MarketValue
        gcNFundCode.Caption = MYLanguage.Col_FundCode
        gcBFUFV.Caption = MYLanguage.Col_BFUFV
        gcNUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        gcTrnUFV.Caption = MYLanguage.Col_TranUFV
        gcBFCost.Caption = MYLanguage.Col_BFCost
        gcCurCost.Caption = MYLanguage.Col_CostFC
        gcTranCost.Caption = MYLanguage.Col_TranCost
        gcHoldCheck.Caption = MYLanguage.Col_HoldCheck
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccFundName.Caption = MYLanguage.Col_FundName
        gccIncVal.Caption = MYLanguage.Col_TotIncVal
        gccLstAvailVal.Caption = MYLanguage.Col_TotLstAvailVal
        gccType.Caption = MYLanguage.Col_Type
        gccMsg.Caption = MYLanguage.Str_Warning
        Me.Text = MYLanguage.Hdr_ResonableCheck
        BtnGenerate.Text = MYLanguage.Btn_Generate
        lblValChkRemark.Text = MYLanguage.Str_ValuationCheckListing
        lblCycle.Text = MYLanguage.Lbl_Cycle
        dtpLstValDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastValueDate, MYLanguage.Stc_LastValueDate)
        DateEditValDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        BtnGenerate.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, MYLanguage.Stc_Generate)
        CmbCycle.SuperTip = GetSuperTips(MYLanguage.Stt_Cycle, MYLanguage.Stc_Cycle)
    End Sub
    ''' <summary>
    ''' DoEvents lets the form finish painting before the synchronous service calls in LoadTranCheck
    ''' block the UI thread.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Application.DoEvents()

        LoadTranCheck()

    End Sub
    ''' <summary>
    ''' Each enabled block replaces its grid's DataSource with a fresh service result and re-fits
    ''' the columns, so calling this again from Generate fully refreshes the shown data. The New
    ''' table is discarded as soon as the service returns.
    ''' </summary>
    Private Sub LoadTranCheck()
        If sNAVCheck = "True" Or sNAVCheck = "0" Then
            'NAV Check
            Dim TNAVResult As New FendarenServiceRef.RS_SDFSODEOD.DsProGenUp.sp_BoNAVCheckDataTable
            ' Argument order differs between services: CheckNAV takes the value date first and the
            ' last value date second, while GetCheckHolding takes them the other way round.
            TNAVResult = FendarenServiceRef.FendarenServices.SDFSODEODService.CheckNAV(Me.DateEditValDate.DateTime, Me.dtpLstValDate.DateTime, "%%")
            GridControl2.DataSource = TNAVResult
            GridView3.OptionsView.ColumnAutoWidth = True
            GridView3.BestFitColumns()
        End If


        If sTranMVCheck = "True" Or sTranMVCheck = "0" Then
            'Transaction MV
            Dim TranMVResult As New FendarenServiceRef.RS_SDFSODEOD.DsProRskMo.sp_GetTranMVCheckDataTable
            TranMVResult = FendarenServiceRef.FendarenServices.SDFSODEODService.CheckTranMV(Me.DateEditValDate.DateTime)
            TranMVResult.Newsp_GetTranMVCheckRow()
            GridControl1.DataSource = TranMVResult
            GridView1.OptionsView.ColumnAutoWidth = True
            GridView1.BestFitColumns()
        End If


        If sHldCheck = "True" Or sHldCheck = "0" Then
            'Holding Check
            Dim ResultHld As New FendarenServiceRef.RS_SDFSODEOD.DsProGenBo.sp_BoHoldingCheckDataTable
            ResultHld = FendarenServiceRef.FendarenServices.SDFSODEODService.GetCheckHolding(dtpLstValDate.DateTime, DateEditValDate.DateTime, "%%")
            GridHolding.DataSource = ResultHld
            GridView2.OptionsView.ColumnAutoWidth = True
            GridView2.BestFitColumns()

        End If

        If sValCheck = "True" Or sValCheck = "0" Then
            'Incomplete valuation
            Dim Result As New FendarenServiceRef.RS_SDFSODEOD.DsProGenUp.sp_BoValuationCheckDataTable
            ' The cycle comes from the lookup's current EditValue, so Generate uses whatever the
            ' user last chose. After the Delete button is used, that value is an empty string.
            Result = FendarenServiceRef.FendarenServices.SDFSODEODService.GetValuationCheck(DateEditValDate.DateTime, "%%", CmbCycle.EditValue)

            GridValChk.DataSource = Result
            gvValChk.OptionsView.ColumnAutoWidth = True
            gvValChk.BestFitColumns()

        End If

        If sCorpEvtCheck = "True" Or sCorpEvtCheck = "0" Then
            'Event Catch Up
            Dim rsData As New FendarenServiceRef.RS_SDFSODEOD.DsProGenUp.sp_CorpEvtCheck2SecurityExerciseDataTable
            rsData = FendarenServiceRef.FendarenServices.SDFSODEODService.GetCorpEvtcheck(DateEditValDate.DateTime)

            GridCorpEvtCheck.DataSource = rsData
            GvCorpEvt.OptionsView.ColumnAutoWidth = True
            GvCorpEvt.BestFitColumns()

        End If

    End Sub
    ''' <summary>
    ''' The done message is reached only if every enabled check returns, because an exception from a
    ''' service call propagates out of this handler before MessageBox.Show.
    ''' </summary>
    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        LoadTranCheck()
        MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Btn_ReasonCheck, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Dispatches on the control's upper-cased Name, and names other than the two listed load
    ''' nothing. v_sKey is passed through to QuickCMBLoad, where CmbControl_ProcessNewValue supplies
    ''' the typed text. Exceptions go to the "PresentationPolicy" handler and are rethrown only when
    ''' it returns True.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCYCLE"
                    QuickCMBLoad("STOCKCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' sender is used late-bound, so ShowPopup and EditValue are resolved at run time on the actual
    ''' lookup control. Ellipsis reloads the list before opening the popup so it shows current data,
    ''' Delete blanks the value, and Search does nothing.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            Dim v_ObjCmb As Object = sender
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                v_ObjCmb.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                v_ObjCmb.EditValue = ""
            ElseIf e.Button.Kind = ButtonPredefines.Search Then
                'search button type
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' For text not found in the list, the list is reloaded with the typed text as the key and then
    ''' reopened. An empty Text equals Nothing under VB string comparison, so blank input skips the
    ''' reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The fund code and cycle number are read from the focused valuation row and passed with the
    ''' current value date to a non-modal listing form. If no row is focused or the fund cell is
    ''' blank, the fund value is empty and nothing opens.
    ''' </summary>
    Private Sub GridValChk_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridValChk.DoubleClick
        Try
            Dim v_sFund As String = gvValChk.GetFocusedRowCellValue(gccFundCode)
            If v_sFund <> "" And v_sFund <> Nothing Then
                Dim f As New FormIncompleteValListting(v_sFund, DateEditValDate.DateTime, gvValChk.GetFocusedRowCellValue(gccCycleNo))
                f.Show()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

End Class
