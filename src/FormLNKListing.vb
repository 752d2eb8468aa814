''' <summary>
''' Lists LNK transactions for a trade date and a fund or client filter, and works in one of two
''' modes chosen by SetRevFlag. In pick mode the user double-clicks a row or presses Select, which
''' stores the focused row and closes the form so the caller can read it through GetDCITrn. In
''' reversal mode the user ticks rows and Reverse sends them to ReverseLNKEvent. SetRevFlag must be
''' called before the form loads, because Load reads the flag once to decide which controls are
''' shown. Search fetches rows from RadarDerivativeService and adds a Select column for ticking.
''' </summary>
Public Class FormLNKListing

#Region "Global Declaration"
    ''' <summary>
    ''' Fetched once when the form is constructed, and used as the default for all three date
    ''' pickers each time Initialize runs.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Switches the captions between client and fund wording in ApplyUIText, and controls whether
    ''' the objWS columns are visible.
    ''' </summary>
    Dim bWholeSale As Boolean = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    ''' <summary>
    ''' Caption of the wildcard "%%" row that LoadCMB puts at the top of the lookup.
    ''' </summary>
    Dim sAll As String
    Dim sClientFundName As String
    Dim sClientFundCode As String
    ''' <summary>
    ''' Set only by double-click or Select; it stays Nothing if the form is closed any other way.
    ''' </summary>
    Dim DRTrn As DataRow

    ''' <summary>
    ''' Grid columns that are shown only when bWholeSale is True.
    ''' </summary>
    Dim objWS As Object()
    ''' <summary>
    ''' False lists only "LP" events in pick mode; True lists "LP|LM" events and shows the reversal
    ''' controls.
    ''' </summary>
    Dim bRevFlag As Boolean = False

#End Region

#Region "Form Events "

    Public Sub New()
        InitializeComponent()
        ' Must run before any LoadCMB call, because it sets sAll and the lookup captions that
        ' LoadCMB uses.
        ApplyUIText()
        ' Init Lookupedit 
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' Runs when typed text is not in the list; the lookup is reloaded using that text as a
        ' search key.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        objWS = {gccYTBank, gccWSProfit}
    End Sub

    ''' <summary>
    ''' Only takes effect if called before Load, since HandleRevAppearance runs just once there.
    ''' </summary>
    Public Sub SetRevFlag(ByVal v_bRevFlag As Boolean)
        bRevFlag = v_bRevFlag
    End Sub

#End Region

#Region "Private Method"
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            lblTradeDate.Text = .Lbl_TradeDate
            lblInstruction.Text = .Str_DoubleClickGridToEdit
            lblRevAccDate.Text = .Lbl_PurchaseDate
            lblRevMatAccDate.Text = .Lbl_MaturityDate

            ' Grid
            gccStockCode.Caption = .Col_StockCode
            gccPrincipalAmt.Caption = .Col_PrincipalAmt
            gccInvAmount.Caption = .Stt_InvAmount
            gccCP.Caption = .Str_CounterParty
            gccTradeDate.Caption = .Col_TradeDate
            gccMaturityDate.Caption = .Col_MaturityDate
            gccYTBank.Caption = .Stt_YieldToBank
            gccEventID.Caption = .Col_EventTrxID
            gccRemarks.Caption = .Col_Remarks
            gccAccDate.Caption = .Col_AccountDate
            gccBankAccNo.Caption = .Col_BankAccNo
            gccSettlementDate.Caption = .Col_SettlementDate
            gccExpiryDate.Caption = .Col_ExpiryDate
            gccTranPrice.Caption = .Stt_LNPrice
            gccStrikePrice.Caption = .Stt_StrikePrice
            gccAltUFV.Caption = .Col_UnitFaceValue
            gccWSProfit.Caption = .Col_WSProfit
            gccSettlementDate.Caption = .Col_SettlementDate
            gccSelect.Caption = .Col_Select
            gccUnderlyingAsset.Caption = .Stt_UnderlyingAsset
            gccfPriceMultiple.Caption = .Stt_Multiplier
            gccHandlingRate.Caption = "Handling Rate"
            gccHandlingFee.Caption = "Handling Fee"
            gccExchgRateSF.Caption = "Exchange Rate"

            ' Button
            btnSearch.Text = .Btn_Search
            btnReverse.Text = .Btn_ReverseS
            btnSelect.Text = .Btn_Select
            chkCheckAll.Text = .Str_CheckAll

            ' Header
            grpSearchCriteria.Text = .Hdr_SelectionCriteria
            Me.Text = .Hdr_LNKList

            ' GroupControl
            gcRevDetails.Text = .Hdr_ReversalInformation + " (" + .Col_ReversalDate + ")"

            ' SuperTip
            btnSelect.SuperTip = GetSuperTips(.Stt_Select, .Stc_SelectLNKTrn)
            btnSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
            dtpTradeDate.SuperTip = GetSuperTips(.Stt_TradeDate, .Stc_TradeDate)
            chkCheckAll.SuperTip = GetSuperTips(.Str_CheckAll, .Str_CheckAll)
            btnReverse.SuperTip = GetSuperTips(.Stt_Reverse, .Stc_Reverse)
            dtpRevAccDate.SuperTip = GetSuperTips(.Stt_ReverseDate, .Stc_RevLNKPurchaseDate)
            dtpRevMatAccDate.SuperTip = GetSuperTips(.Stt_ReverseDate, .Stc_RevLNKMaturityDate)

            If bWholeSale = True Then
                lblFundCode.Text = MainMdl.MYLanguage.Lbl_ClientCode
                gccFundCode.Caption = MainMdl.MYLanguage.Stt_ClientCode
                cmbFundCode.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ClientCode, MainMdl.MYLanguage.Stc_ClientCode)
                sAll = "All Client"
                sClientFundCode = MainMdl.MYLanguage.Col_ClientCode
                sClientFundName = MainMdl.MYLanguage.Col_ClientName
                gccYTClient.Caption = .Col_YieldToClient
            Else
                lblFundCode.Text = MainMdl.MYLanguage.Lbl_FundCode
                gccFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
                cmbFundCode.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_FundCode, MainMdl.MYLanguage.Stc_FundCode)
                sAll = "All Fund"
                sClientFundCode = MainMdl.MYLanguage.Col_FundCode
                sClientFundName = MainMdl.MYLanguage.Col_FundName
                gccYTClient.Caption = .Col_Yield
            End If


        End With
    End Sub
    Private Sub Initialize()
        dtpTradeDate.EditValue = dtBoBizDate
        dtpRevAccDate.EditValue = dtBoBizDate
        dtpRevMatAccDate.EditValue = dtBoBizDate

        LoadCMB(cmbFundCode)

        ' "%%" is the code of the inserted all row, so the default search covers every fund.
        cmbFundCode.Text = "%%"
        gcTrnList.DataSource = Nothing
        gvTrnList.BestFitColumns()

    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            Dim v_sFundCode As String

            ' Text "ALL" becomes the wildcard; any other text, including "%%", is passed to the
            ' service unchanged.
            If cmbFundCode.Text = "ALL" Then
                v_sFundCode = "%%"
            Else
                v_sFundCode = cmbFundCode.Text
            End If

            GetTranList(CDate(dtpTradeDate.EditValue), v_sFundCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GetTranList(ByVal v_dtTradeDate As Date, Optional ByVal v_sFundCode As String = "%%")
        gcTrnList.DataSource = Nothing
        Dim Ds As New FendarenServiceRef.RS_RadarDerivative.DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable

        ' The third argument picks the event types: "LP|LM" in reversal mode, otherwise only "LP".
        Ds = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetLNKTrnListing(v_sFundCode, v_dtTradeDate, IIf(bRevFlag = True, "LP|LM", "LP"))

        ' Added only when the service table lacks it. Defaulting to False keeps new rows unticked,
        ' and the Reverse filter depends on this column.
        If Ds.Columns.Contains("Select") = False Then
            Ds.Columns.Add("Select", GetType(Boolean))
            Ds.Columns("Select").DefaultValue = False
        End If

        gcTrnList.DataSource = Ds
        gvTrnList.BestFitColumns()

        ' The empty table is still bound, so rows from an earlier search do not stay in the grid.
        If Ds.Rows.Count = 0 Then
            MessageBox.Show(MainMdl.MYLanguage.Str_NoRecordFound, MainMdl.MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Acts only on a control named cmbFundCode, compared without case; any other control is
    ''' ignored. It loads the current company's funds with ShadowFlag 0, narrowed by v_sKey when one
    ''' is given.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case UCase("cmbFundCode")
                Dim DSFC As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_sKey, "ShadowFlag = 0", Nothing, Nothing)

                ' The wildcard row is added only to the unfiltered list and is inserted at index 0
                ' so it comes first.
                If v_sKey = Nothing Then ' add All 
                    Dim DR As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = DSFC.NewGeneralLookUpRow
                    DR("qFundCode") = "%%"
                    DR("FundName") = sAll
                    DSFC.Rows.InsertAt(DR, 0)
                End If

                ' The code and name columns get widths 100 and 250, with captions set by wholesale
                ' mode in ApplyUIText.
                SetCMB(v_ObjCmb, DSFC, "qFundCode|FundName", sClientFundCode + "|" + sClientFundName, "100|250", 0, 0)

        End Select

    End Sub
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit))
            sender.ShowPopup()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the reload, so the current list stays as it is.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub gcTrnList_DoubleClick(sender As Object, e As EventArgs) Handles gcTrnList.DoubleClick
        Try
            ' Returns Nothing when no row is focused, and that Nothing is what GetDCITrn then
            ' hands back.
            DRTrn = gvTrnList.GetFocusedDataRow
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gives the caller the row picked before the form closed, or Nothing if none was picked; both
    ''' branches return DRTrn as it is.
    ''' </summary>
    Public Function GetDCITrn() As DataRow
        If DRTrn Is Nothing Then
            GetDCITrn = Nothing
        Else
            GetDCITrn = DRTrn
        End If
    End Function

    Private Sub HandleWSAppearance()
        For Each obj As Object In objWS
            ' Set late-bound on each column, so the same loop works for every entry in objWS.
            obj.visible = bWholeSale
        Next
    End Sub
    Private Sub HandleRevAppearance()
        If bRevFlag = False Then
            ' A VisibleIndex of -1 hides the tick column in pick mode. In reversal mode the
            ' double-click hint is cleared and Select is hidden instead.
            gccSelect.VisibleIndex = -1
            gcRevDetails.Visible = False
            chkCheckAll.Visible = False
            btnReverse.Visible = False
        Else
            lblInstruction.Text = ""
            btnSelect.Visible = False
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Visibility is set first; Initialize then fills in the dates, the lookup and an empty grid.
    ''' </summary>
    Private Sub FormDCIListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HandleWSAppearance()
        HandleRevAppearance()
        Initialize()
    End Sub

    Private Sub chkCheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckAll.CheckedChanged
        Dim bTemp As Boolean
        Try
            ' CheckState converts to True for Checked and also for Indeterminate, and to False
            ' only for Unchecked.
            bTemp = chkCheckAll.CheckState
            ' Each row index from 0 to RowCount - 1 in the view gets the same tick value.
            For iCounter As Integer = 0 To gvTrnList.RowCount - 1
                gvTrnList.SetRowCellValue(iCounter, gccSelect, bTemp)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Dim dtbLNKList As New DataTable
        ' DataSource is Nothing before any search, or after Initialize, so the method leaves
        ' without calling the service.
        dtbLNKList = gcTrnList.DataSource
        If dtbLNKList Is Nothing Then Exit Sub
        ' The filter keeps only ticked rows, and ToTable below copies just those rows into a new
        ' table.
        dtbLNKList.DefaultView.RowFilter = "Select = True"

        ' The two pickers give the purchase and maturity accounting dates for the reversal. On
        ' success Initialize clears the grid, so the user must search again; on False nothing is
        ' shown.
        If FendarenServiceRef.FendarenServices.RadarDerivativeService.ReverseLNKEvent(dtbLNKList.DefaultView.ToTable, False, CDate(dtpRevAccDate.EditValue), CDate(dtpRevMatAccDate.EditValue)) = True Then
            MessageBox.Show(MainMdl.MYLanguage.Str_TrnReverseDone, MainMdl.MYLanguage.Hdr_Reversal, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Initialize()
        End If
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Try
            ' Same result as double-clicking the grid: the focused row is stored for GetDCITrn and
            ' the form closes.
            DRTrn = gvTrnList.GetFocusedDataRow
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
