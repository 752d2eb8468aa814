' Localizes the ad-hoc generation screen, resets its inputs and fills its lookup editors on
' demand. ApplyUIText sets captions, tooltips and the generate-type list, whose item positions the
' lookup code later switches on through cboGenerateType.SelectedIndex. Initialize and ReInitialize
' return editors to blank values and the business date. Pressing a drop-down button or typing
' unlisted text routes through LoadCmbCtrl, which picks a query by control name and often by
' generate type. Every routine passes exceptions to ExceptionPolicy under "PresentationPolicy" and
' rethrows only when it returns True.
Imports FendaRenControls
Imports FendarenServiceRef

Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fills captions and tooltips from MYLanguage. The indexed assignments below need the designer
    ''' to have already created at least three radio items and eleven generate-type items, or they
    ''' throw.
    ''' </summary>
    Private Sub ApplyUIText()
        'Change Field Captions to Multilingual.
        LabelControl1.Text = MYLanguage.Lbl_GenerateType
        LabelControl2.Text = MYLanguage.Lbl_AccountingDate
        LabelControl4.Text = MYLanguage.Lbl_FundCode
        LabelControl5.Text = MYLanguage.Lbl_StockCode
        LabelControl9.Text = MYLanguage.Lbl_StockCycle
        LabelControl3.Text = MYLanguage.Lbl_GSTPmtType
        lblPaymentDate.Text = MYLanguage.Lbl_PaymentDate
        lblUTFlag.Text = MYLanguage.Lbl_UTFlag
        LabelInvesttype.Text = MYLanguage.Lbl_InvestmentType
        chkPayment.Text = MYLanguage.Str_AutoPostPaymentJournal

        LblExportType.Text = MYLanguage.Lbl_TypeOfExportFile
        ' Positions 0 to 2 are fixed; Initialize selects position 0, the "All" item.
        rgUTFlag.Properties.Items(0).Description = MYLanguage.Str_All
        rgUTFlag.Properties.Items(1).Description = MYLanguage.Str_NonUnitTrust
        rgUTFlag.Properties.Items(2).Description = MYLanguage.Str_UnitTrust

        btnGenerate.Text = MYLanguage.Btn_Generate
        BtnMapFund.Text = MYLanguage.Btn_MapFund

        GroupControl1.Text = MYLanguage.Str_PleaseSelectGenerateTypeandDetails
        grpSplitDetails.Text = MYLanguage.Hdr_PaymentNTaxInvDetails

        btnGenerate.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, MYLanguage.Stc_Generate)
        cboGenerateType.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateType, MYLanguage.Stc_GenerateType)
        dtpStartdate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cboStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
        cmbPaymentType.SuperTip = GetSuperTips(MYLanguage.Stt_PmtType, MYLanguage.Stc_PmtType)
        chkPayment.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentJournal, MYLanguage.Stc_PaymentJournal)
        rgUTFlag.SuperTip = GetSuperTips(MYLanguage.Stt_UTFlag, MYLanguage.Stc_UTFlag)
        dtpPaymentDate.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentDate, MYLanguage.Stc_PaymentDate)

        ' These positions are what the SelectedIndex checks rely on. For example, position 2 (cash
        ' maturity) makes the stock lookup in LoadCmbCtrl filter on "CSH", and positions 0 and 1
        ' filter on "BND".
        cboGenerateType.Properties.Items(0) = MYLanguage.Str_BondCoupon
        cboGenerateType.Properties.Items(1) = MYLanguage.Str_BondMaturity
        cboGenerateType.Properties.Items(2) = MYLanguage.Str_CashMaturity
        cboGenerateType.Properties.Items(3) = MYLanguage.Str_SplitFee
        cboGenerateType.Properties.Items(4) = MYLanguage.Str_TransferRealisedFXGains
        cboGenerateType.Properties.Items(5) = MYLanguage.Str_CurrencyShadowPortfolio
        cboGenerateType.Properties.Items(6) = MYLanguage.Str_UploadBondSecurity
        cboGenerateType.Properties.Items(7) = MYLanguage.Str_DisEquaCom
        cboGenerateType.Properties.Items(8) = MYLanguage.Str_UpdateInvType
        cboGenerateType.Properties.Items(9) = MYLanguage.Str_FundFees
        cboGenerateType.Properties.Items(10) = MYLanguage.Str_GenBloomIntUFV
    End Sub

    ''' <summary>
    ''' Clears the generation inputs, hides the optional controls and removes control errors; it
    ''' leaves the lookup data sources as they are.
    ''' </summary>
    Private Sub Initialize()
        Try
            ' Initialize Ad-Hoc Generation Tab
            cboGenerateType.Text = ""
            cboGenerateType.EditValue = ""
            dtpStartdate.EditValue = dtBizDate
            cmbFundCode.EditValue = ""
            cmbStockCode.EditValue = ""
            cmbPaymentType.EditValue = ""
            pcPaymentType.Visible = False
            chkPayment.Checked = False
            dtpPaymentDate.EditValue = dtpStartdate.EditValue

            ' The UT flag starts disabled and on its first item.
            rgUTFlag.Enabled = False
            rgUTFlag.SelectedIndex = 0

            btnEditSelectFolder.Visible = False
            BtnMapFund.Visible = False
            LabelCurrentInvtype.Text = ""

            RemoveControlError()

        Catch ex As Exception
            ' If HandleException returns False, the exception is swallowed and the reset simply
            ' stops partway.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Resets the detail fields, including the end date, fund group, stock cycle, master ID,
    ''' investment type, path and export type. It leaves the generate type, chkPayment and control
    ''' visibility untouched, so it suits a change of details within the same generate type.
    ''' </summary>
    Private Sub ReInitialize()
        dtpStartdate.EditValue = dtBizDate
        dtpEnddate.EditValue = dtBizDate
        cmbFundCode.SetMyValue("")
        cmbFundGrpCode.SetMyValue("")
        cmbStockCode.EditValue = ""

        ' An index of -1 clears the selection rather than picking the first cycle.
        cboStockCycle.SelectedIndex = -1

        cmbMasterId.SetMyValue("")
        cmbPaymentType.EditValue = ""

        dtpPaymentDate.EditValue = dtpStartdate.EditValue
        LabelCurrentInvtype.Text = ""
        cmbInvtype.SetMyValue("")

        CmbPath.Text = ""

        cmbExportType.SetMyValue("")
    End Sub
    ''' <summary>
    ''' Only the Combo drop-down button reloads data; other button kinds fall through. Each press
    ''' re-queries the full list (no key) and then opens the popup through a late-bound call.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed, cmbFundGrpCode.ButtonPressed, cmbStockCode.ButtonPressed, cmbPaymentType.ButtonPressed, cmbMasterId.ButtonPressed, cmbInvtype.ButtonPressed, cmbExportType.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the control's Name, so renaming a control silently stops its loading. When
    ''' v_skey is Nothing the whole list is fetched; otherwise the typed text is passed to
    ''' GetLookUpData as the search key. Unrecognised names do nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim scolumndisplay As String
        Dim sColumnName As String
        Dim iColumnWidth As String
        Dim dsLookUp As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim dsr As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

        Dim myProperties As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase = v_ObjCtrl.Properties
        Dim sStockCodeType As String

        Try
            Select Case v_ObjCtrl.Name
                Case "cmbFundCode"
                    ' The fund source is a server function scoped to g_CurrentCompanyID, further
                    ' filtered by sFundListCriteria.
                    dsLookUp = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_skey, sFundListCriteria, Nothing, Nothing)
                    ' "All Funds" with code "%%" is prepended only for an unfiltered load under
                    ' generate types 0, 1, 3, 4 or 8. So Split Fee (3) offers it and Cash Maturity
                    ' (2) does not. The cmbMasterId query uses qFundCode with LIKE, so "%%" there
                    ' matches every fund.
                    If v_skey = Nothing Then
                        Select Case cboGenerateType.SelectedIndex
                            Case 0, 1, 3, 4, 8
                                dsr = dsLookUp.NewGeneralLookUpRow()
                                dsr("qFundCode") = "%%"
                                dsr("FundName") = "All Funds"
                                dsLookUp.Rows.InsertAt(dsr, 0)
                        End Select
                    End If

                    ModClientUtility.SetCMB(v_ObjCtrl, dsLookUp, "qFundCode|FundName", MYLanguage.Col_FundCode & "|" & MYLanguage.Col_FundName, "100|250", 0, 0)
                Case "cmbStockCode"
                    ' Builds the product-type LIKE pattern. Index 2 gives "CSH", 0 or 1 gives
                    ' "BND", and anything else gives "%%", which matches every product type.
                    Select Case cboGenerateType.SelectedIndex
                        Case 2 : sStockCodeType = "CSH"
                        Case 0, 1 : sStockCodeType = "BND"
                        Case Else : sStockCodeType = "%%"
                    End Select

                    scolumndisplay = "qStockCode|StockName"
                    ' Captions here are fixed English, unlike the fund lookup, which uses
                    ' MYLanguage.
                    sColumnName = "Stock Code|Stock Name"
                    iColumnWidth = "100|250"

                    dsLookUp = FendarenServices.UtilityService.GetLookUpData(scolumndisplay, "aaAAASecuritySdf", v_skey, "qproductType LIKE '" & sStockCodeType & "'", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dsLookUp, scolumndisplay, sColumnName, iColumnWidth, 0, 0)
                Case "cmbPaymentType"
                    dsLookUp = FendarenServices.UtilityService.GetLookUpData("qPaymentType|Description", "BoAAAGSTPmtTypeSdf", v_skey, Nothing, Nothing, Nothing)
                    ' The "All" row with "%%" is prepended on every load, including key-filtered
                    ' ones.
                    dsr = dsLookUp.NewGeneralLookUpRow()
                    dsr("qPaymentType") = "%%"
                    dsr("Description") = "All"
                    dsLookUp.Rows.InsertAt(dsr, 0)
                    scolumndisplay = "qPaymentType|Description"
                    sColumnName = "Payment Type|Description"
                    iColumnWidth = "100|250"
                    ModClientUtility.SetCMB(v_ObjCtrl, dsLookUp, scolumndisplay, sColumnName, iColumnWidth, 0, 0)
                Case "cmbFundGrpCode"
                    ModClientUtility.QuickCMBLoad("FUNDGRPSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbMasterId"
                    ' Depends on the fund and stock already chosen; single quotes are doubled
                    ' before they are embedded. The fund uses LIKE while the stock uses equality.
                    ' The fixed 01-JAN-3000 date is turned into text by string concatenation, so
                    ' its format follows the current culture.
                    dsLookUp = FendarenServices.UtilityService.GetLookUpData("qMasterID|qFundCode|PurchaseDate|UnitFaceValue|qInvType", "BoAAAPositionMstHst", v_skey, "HistoryDate = '" & CDate("01-JAN-3000") & "' AND qFundCode Like'" & Replace(Convert.ToString(cmbFundCode.EditValue), "'", "''") & "' AND qStockCode ='" & Replace(Convert.ToString(cmbStockCode.EditValue), "'", "''") & "' And qMasterFlag = 1", Nothing, Nothing)

                    scolumndisplay = "qMasterID|qFundCode|PurchaseDate|UnitFaceValue|qInvType"
                    sColumnName = "Master ID|Fund Code|Purchase Date|Units|Investment Type"
                    iColumnWidth = "100|50|100|100|50"
                    ModClientUtility.SetCMB(v_ObjCtrl, dsLookUp, scolumndisplay, sColumnName, iColumnWidth, 0, 0)
                Case "cmbInvtype"
                    ' Leaves out the investment type shown in LabelCurrentInvtype. When that label
                    ' is blank, only rows with an empty qInvType are excluded.
                    ModClientUtility.QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "qInvType <> '" & Replace(LabelCurrentInvtype.Text, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbExportType"

                    ' A derived table aliased A yields distinct strings "GEN_" + company + "_" +
                    ' export type, taken from auto export configs whose company and type are both
                    ' non-empty. For example, company C1 with type TXT gives "GEN_C1_TXT". SetCMB
                    ' then refers to the column simply as "sType".
                    dsLookUp = FendarenServices.UtilityService.GetLookUpData("A.sType",
                                                                          "(SELECT distinct sType='GEN_' + qCompanyID +'_'+ExportType
                                                                                FROM dbo.aaAAARptExportConfigSdf
                                                                                WHERE qCompanyID<>'' AND ExportType<>'' AND IsAuto=1)A", v_skey, Nothing, Nothing, Nothing)

                    scolumndisplay = "sType"
                    sColumnName = "Export Type"
                    iColumnWidth = "50"

                    ModClientUtility.SetCMB(v_ObjCtrl, dsLookUp, scolumndisplay, sColumnName, iColumnWidth, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills cmbStockCode from a different service. It uses its own mapping, where indexes 1 and 2
    ''' mean "BND" and everything else means "EQT", so index 2 differs from LoadCmbCtrl's "CSH".
    ''' v_sStock and v_sTop are passed through unchanged.
    ''' </summary>
    Private Sub LoadStockList(ByVal v_sStock As String, ByVal v_sTop As String)
        Try
            Dim sStockType As String = ""
            Select Case cboGenerateType.SelectedIndex
                Case 1, 2      'Bond Maturity Payment, Cash Maturity Payment
                    sStockType = "BND"
                Case Else
                    sStockType = "EQT"
            End Select
            Dim sColumndisplay As String
            Dim sColumnName As String
            Dim sColumnCaption As String

            Dim dsLookUp As New FendarenServiceRef.RS_SDFTran.dsSDFTran.paaAAASecuritySdfLookUpDataTable
            dsLookUp = FendarenServices.SDFTranService.GetSecurityLookUpByProductType(v_sStock, sStockType, v_sTop)
            sColumndisplay = "qStockCode"
            sColumnName = "StockName"
            sColumnCaption = "Stock Code"

            ' When the service returns no rows, the previous columns and data source stay in place
            ' and no popup opens.
            If dsLookUp.Rows.Count > 0 Then
                ' Columns are rebuilt on each call. The display and value members are both
                ' qStockCode, so EditValue holds the stock code that the cmbMasterId query uses.
                cmbStockCode.Properties.Columns.Clear()
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sColumndisplay, 100, sColumnCaption))
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sColumnName, 100, sColumnName))
                cmbStockCode.Properties.DisplayMember = sColumndisplay
                cmbStockCode.Properties.ValueMember = sColumndisplay
                cmbStockCode.Properties.DataSource = dsLookUp
                cmbStockCode.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles text typed into a lookup that matches no listed value (cmbExportType is not wired
    ''' here). It reloads using that text as the search key and reopens the popup.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbFundCode.ProcessNewValue, cmbFundGrpCode.ProcessNewValue, cmbStockCode.ProcessNewValue, cmbPaymentType.ProcessNewValue, cmbMasterId.ProcessNewValue, cmbInvtype.ProcessNewValue

        Try
            ' This is a late-bound comparison with Nothing, which VB treats as an empty string, so
            ' blank text also skips the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit), CType(sender.text, String))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
