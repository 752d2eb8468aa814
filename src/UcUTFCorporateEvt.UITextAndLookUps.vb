' Supplies the control's language-dependent captions, list items and tooltips, and drives the
' lookups for event declaration IDs, stock codes and transaction codes. Each lookup combo loads on
' two paths: pressing its glyph button passes "%%" and an empty top flag, while typing a new value
' passes the typed text and "Top". On either path the loaded list is bound to the combo and its
' popup is opened. Validating a stock code or transaction code fills the matching name or
' description box and sets the shared bSaveRefreshGrid flag. Most handlers send exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrow only when that call returns True.
Imports System.Data
Imports System.Data.SqlClient
Imports FendarenControls.DevExpress.XtraGrid
Imports FendarenServiceRef
Imports FendarenControls.DevExpress.XtraEditors.Repository
Imports FendarenControls
Imports DevExpress.XtraGrid.Columns


Partial Public Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Language Translation"

    ''' <summary>
    ''' Only assigns text from MYLanguage and builds no data, so it can run more than once; the
    ''' combo item lists are cleared before they are refilled so that a second call does not add
    ''' duplicate entries.
    ''' </summary>
    Private Sub ApplyUIText()
        lblCurrentEntryMode.Text = MYLanguage.Lbl_CurrentEntryMode
        lblEvtDeclareID.Text = MYLanguage.Lbl_EventDeclareID
        lblExeTradeDate.Text = MYLanguage.Lbl_ExeTradeDate
        lblDeclarationDate.Text = MYLanguage.Lbl_DeclarationDate
        lblHoldingBasis.Text = MYLanguage.Lbl_HoldingBasis
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblStockName.Text = MYLanguage.Lbl_StockName
        lblTransactionCode.Text = MYLanguage.Lbl_TransactionCode
        lblTranDescription.Text = MYLanguage.Lbl_TranDescription
        lblRoundingOption.Text = MYLanguage.Lbl_RoundOption
        lblRoundingDecPoint.Text = MYLanguage.Lbl_RoundDecPoint
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        LblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblPrice.Text = MYLanguage.Lbl_Price

        BtnSwitch.Text = MYLanguage.Btn_SwitchEntryMode
        BtnCorpNew.Text = MYLanguage.Btn_New
        BtnCorpSave.Text = MYLanguage.Btn_Save
        BtnAnn.Text = MYLanguage.Btn_0NewAnnoucements

        GrpCorpEvtRounding.Text = MYLanguage.Hdr_RoundingRemarks
        GrpCorpEvtDetail.Text = MYLanguage.Hdr_CorpEvtDetails
        GrpCorpEvtRatio.Text = MYLanguage.Hdr_CalculateRatio
        XtraTabPageCorpEvtEntry.Text = MYLanguage.Hdr_CorpEvtEntry
        XtraTabPageCorpEvtPreview.Text = MYLanguage.Hdr_CorpEvtPreview

        lblStatus.Text = MYLanguage.Str_NA

        ' Radio items are set by position, so the designer must define at least three items in
        ' this order; with fewer, Item(2) throws.
        RadioGroupRatio.Properties.Items.Item(0).Description = MYLanguage.Str_OldUnitNewBonus
        RadioGroupRatio.Properties.Items.Item(1).Description = MYLanguage.Str_CurHoldOverOld
        RadioGroupRatio.Properties.Items.Item(2).Description = MYLanguage.Str_UserDefineRatio
        lblFor.Text = MYLanguage.Str_For
        lblYouWillGet.Text = MYLanguage.Str_YouWillGet
        lblBonusUnits.Text = MYLanguage.Str_BonusUnits
        lblFor2.Text = MYLanguage.Str_For
        lblNewHoldingWillBe.Text = MYLanguage.Str_YourNewHoldingWillBe
        lblTotalUnits.Text = MYLanguage.Str_TotalUnits

        ChkNewEvt.Text = MYLanguage.Str_NewEvent

        ' The order of the Add calls sets each entry's index: T-1 holding is index 0 and T holding
        ' is index 1.
        cboHoldBasis.Properties.Items.Clear()
        cboHoldBasis.Properties.Items.Add(MYLanguage.Str_TMinus1Holding)
        cboHoldBasis.Properties.Items.Add(MYLanguage.Str_THolding)

        ' Three rounding entries are added, as indexes 0 to 2, in the order nearest, down, up.
        cboRoundingOpt.Properties.Items.Clear()
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundToNearest)
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundDown)
        cboRoundingOpt.Properties.Items.Add(MYLanguage.Str_RoundUp)

        gbCurrHolding.Caption = MYLanguage.Str_CurrentHoldings
        gvColFundCode.Caption = MYLanguage.Str_FundCode
        gvColStockCode.Caption = MYLanguage.Str_StockCode
        gvColUnitFaceValue.Caption = MYLanguage.Str_Holdings
        gvColCostSC.Caption = MYLanguage.Str_CostSC
        gvColCostFC.Caption = MYLanguage.Str_CostFC

        gbAfCorpEvt.Caption = MYLanguage.Str_AfterCorpEvt
        gcAfCorpFundCode.Caption = MYLanguage.Str_FundCode
        gcAfCorpStockCode.Caption = MYLanguage.Str_StockCode
        gcAfCorpTranUFV.Caption = MYLanguage.Str_TranUFV
        gcAfCorpHolding.Caption = MYLanguage.Str_TotalHolding
        gcAfCorpTranCostSC.Caption = MYLanguage.Str_TranCostSC
        gcAfCorpCostSC.Caption = MYLanguage.Str_TotalCostSC
        gcAfCorpCostFC.Caption = MYLanguage.Str_TotalCostFC
        gcAfCorpPrevUFV.Caption = MYLanguage.Str_PreviousHolding
        gcAfCorpPrevCostSC.Caption = MYLanguage.Str_PrevCostSC
        gcAfCorpPRevCostFC.Caption = MYLanguage.Str_PrevCostFC
        gcAfMasterID.Caption = MYLanguage.Str_MasterID

        ' Each editor's tooltip is built by GetSuperTips from two MYLanguage strings, the Stt_
        ' member first and the Stc_ member second.
        CmbEvtDeclareID.SuperTip = GetSuperTips(MYLanguage.Stt_EventDeclarationID, MYLanguage.Stc_EventDeclarationIDLookUp)
        dtExDate.SuperTip = GetSuperTips(MYLanguage.Stt_ExecutionDate, MYLanguage.Stc_ExecutionDate)
        CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_CorpStockCode)
        CmbTranCode.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionCode, MYLanguage.Stc_SelectTypeOfCorpEvt)
        BtnSwitch.SuperTip = GetSuperTips(MYLanguage.Stt_DeclarationLiveMode, MYLanguage.Stc_DeclarationLiveMode)
        ChkNewEvt.SuperTip = GetSuperTips(MYLanguage.Stt_NewCorpEvt, MYLanguage.Stc_NewCorpEvt)
        dtDeclareDate.SuperTip = GetSuperTips(MYLanguage.Stt_DeclareDate, MYLanguage.Stc_DeclareDate)
        cboHoldBasis.SuperTip = GetSuperTips(MYLanguage.Stt_HoldingBasis, MYLanguage.Stc_HoldingBasis)
        txtStockName.SuperTip = GetSuperTips(MYLanguage.Stt_StockName, MYLanguage.Stc_StockName)
        txtTranDesc.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionDesc, MYLanguage.Stc_TransactionDescCorpEvt)
        RadioGroupRatio.SuperTip = GetSuperTips(MYLanguage.Stt_RatioType, MYLanguage.Stc_RatioType)
        txtOldUnit.SuperTip = GetSuperTips(MYLanguage.Stt_ExistingOldUnit, MYLanguage.Stc_ExistingOldUnit)
        txtNewBonusUnit1.SuperTip = GetSuperTips(MYLanguage.Stt_CorpNewUnit, MYLanguage.Stc_CorpNewUnit)
        txtOldUnit2.SuperTip = GetSuperTips(MYLanguage.Stt_CorpOldUnit, MYLanguage.Stc_CorpOldUnit)
        txtTotalUnit1.SuperTip = GetSuperTips(MYLanguage.Stt_CorpNewTotalUnit, MYLanguage.Stc_CorpNewTotalUnit)
        txtRatio.SuperTip = GetSuperTips(MYLanguage.Stt_Ratio, MYLanguage.Stc_Ratio)
        cboRoundingOpt.SuperTip = GetSuperTips(MYLanguage.Stt_RoundOption, MYLanguage.Stc_RoundOption)
        cboRoundingDecPoint.SuperTip = GetSuperTips(MYLanguage.Stt_RoundingDecimals, MYLanguage.Stc_RoundingDecimals)
        MemoEditRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        dtAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_CorpAccDate)
    End Sub

#End Region

    ''' <summary>
    ''' bLiveMode is cleared before CheckStatus runs, so the status check and InitUserControl(False)
    ''' both see the control in non-live mode.
    ''' </summary>
    Private Sub UcUTFCorporateEvt_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            bLiveMode = False
            CheckStatus()
            InitUserControl(False)
        Catch ex As Exception
            ' ExceptionPolicy decides from the "PresentationPolicy" configuration whether the
            ' exception is rethrown; a bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbEvtDeclareID_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbEvtDeclareID.ButtonPressed
        Try
            ' Only the glyph button starts a lookup; other buttons on the editor, such as the
            ' dropdown arrow, are ignored by this handler.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadEvtDecList("%%", "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbEvtDeclareID_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbEvtDeclareID.ProcessNewValue
        Try
            ' Empty text is skipped so that a cleared editor does not trigger a service call.
            If CmbEvtDeclareID.Text <> "" Then
                LoadEvtDecList(CmbEvtDeclareID.Text.ToString, "Top")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks TransactionService for matching declarations and binds the result to the ID combo. When
    ''' no rows come back, the columns, data source and popup are left untouched, so the combo keeps
    ''' its previous list. The columns are cleared before they are added so that repeated lookups do
    ''' not stack duplicate columns.
    ''' </summary>
    Private Sub LoadEvtDecList(v_sEvtDecID As String, v_sTop As String)
        Try
            Dim dt As FendarenServiceRef.RS_Transaction.DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable
            dt = FendarenServiceRef.FendarenServices.TransactionService.GetEvtDeclareIDLookUp(v_sEvtDecID, v_sTop)

            If dt.Rows.Count > 0 Then
                CmbEvtDeclareID.Properties.Columns.Clear()
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qEvtDeclareID", 140, "Evt. Dec. ID"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ExecuteDate", 120, "Ex. Date"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 50, "Stk. Code"))
                CmbEvtDeclareID.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 225, "Stock Name"))
                ' The ID serves as both display and value member, so the editor's value is the
                ' same text that the user sees.
                CmbEvtDeclareID.Properties.DisplayMember = "qEvtDeclareID"
                CmbEvtDeclareID.Properties.ValueMember = "qEvtDeclareID"
                CmbEvtDeclareID.Properties.DataSource = dt
                ' Index 1 is the ExecuteDate column, the second one added above; adding the
                ' columns in another order would put the date format on the wrong column.
                CmbEvtDeclareID.Properties.Columns(1).FormatType = DevExpress.Utils.FormatType.DateTime
                ' Shows the execution date as a two-digit day, an abbreviated month name and a
                ' four-digit year.
                CmbEvtDeclareID.Properties.Columns(1).FormatString = "dd-MMM-yyyy"
                ModClientUtility.BestFitColumns(CmbEvtDeclareID)
                CmbEvtDeclareID.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box starts a new event by re-initialising the control, setting the ID to "N",
    ''' enabling edit mode and moving focus to the execution date. Unchecking only clears the ID
    ''' text and leaves edit mode; the other fields are not reset.
    ''' </summary>
    Private Sub ChkNewEvt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkNewEvt.CheckedChanged
        Try
            If ChkNewEvt.Checked = True Then
                InitUserControl(True)
                ' Runs after InitUserControl(True), so the re-initialisation cannot replace this
                ' value.
                CmbEvtDeclareID.SetMyValue("N")
                EditMode(True)
                Me.dtExDate.Focus()
            Else
                CmbEvtDeclareID.Text = ""
                EditMode(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStock_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbStock.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                ' sender is typed as Object, so the .text and ShowPopup calls are late-bound and
                ' require Option Strict Off. QuickCMBLoad fills the combo passed in from the
                ' "UTFSECURITYSDF" source, filtered by the text currently typed.
                ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", sender, sender.text, Nothing, Nothing, Nothing, Nothing, 0, 0)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStock_ProcessNewValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbStock.ProcessNewValue
        Try
            ' Unlike the ID and transaction-code handlers, this test lets an empty string through,
            ' so the load also runs when the text is blank.
            If sender.Text IsNot Nothing Then
                ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", sender, sender.text, Nothing, Nothing, Nothing, Nothing, 0, 0)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the stock name from the first row that GetStockDetails returns for the typed code,
    ''' with "Buy" as the second argument. Blank or whitespace-only text exits early. When no row
    ''' comes back, reading row 0 throws and the exception goes to the policy.
    ''' </summary>
    Private Sub LoadStockName()
        Try
            If Trim(CmbStock.Text) = String.Empty Then Exit Sub

            Dim dt As DataTable
            dt = FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, "Buy")
            txtStockName.Text = dt(0)("StockName")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In VB, comparing a string with Nothing treats Nothing as an empty string, so blank or
    ''' whitespace-only codes exit here. Unlike the other methods, errors are shown as a warning
    ''' dialog and are not passed to ExceptionPolicy.
    ''' </summary>
    Private Sub LoadTranCodeDesc()
        Try
            If Trim$(CmbTranCode.Text) = Nothing Then Exit Sub

            Dim dt As DataTable
            dt = FendarenServices.SDFSystemService.GetTransactionCodeDetail("UTF", CmbTranCode.Text)
            ' Takes the description from the first row only; when no row is found, the resulting
            ' error ends in the warning dialog above.
            txtTranDesc.Text = dt(0)("TrnDesc")

        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The code is checked with getUTFSecurity before the name is loaded. An unknown code shows the
    ''' code in parentheses and exits, so the name box and bSaveRefreshGrid are left unchanged.
    ''' </summary>
    Private Sub CmbStock_Validated(sender As System.Object, e As System.EventArgs) Handles CmbStock.Validated
        Try
            If CmbStock.Text <> "" Then
                ' The new DataTable is replaced at once by the service result.
                Dim dt As New DataTable
                dt = FendarenServices.RadarUTFService.getUTFSecurity(CmbStock.Text)
                If dt.Rows.Count < 1 Then
                    MessageBox.Show(MYLanguage.Str_StockCodeNotFound & " (" & CmbStock.Text & ") !", _
                                    MYLanguage.Hdr_PleaseSelectStockCode, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                LoadStockName()
                ' The flag is set only after a known stock code has been validated and its name
                ' loaded.
                bSaveRefreshGrid = True

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbTranCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbTranCode.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadTranCodeList("%%", "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbTranCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbTranCode.ProcessNewValue
        Try
            If CmbTranCode.Text <> String.Empty Then
                LoadTranCodeList(CmbTranCode.Text.ToString, "Top")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches every transaction code for the "UTF" product and offers only the UB and UL codes in
    ''' the lookup.
    ''' </summary>
    Private Sub LoadTranCodeList(v_sTranCode As String, v_sTop As String)
        Try
            Dim dt As New FendarenServiceRef.RS_SDFSystem.dsSDFSystem.aaAAATransactionSdfDataTable
            dt = FendarenServices.SDFSystemService.GetTranCodeByProductType("UTF")

            ' The filter expression keeps rows whose qTrnCode is UB or UL; for example, a result
            ' holding UB, UL and a third code yields two rows here.
            Dim drs() As DataRow = dt.Select("qTrnCode IN ('UB', 'UL')")

            Dim dtUFV As New FendarenServiceRef.RS_SDFSystem.dsSDFSystem.aaAAATransactionSdfDataTable
            ' A DataRow can belong to only one table, so ImportRow copies each selected row into a
            ' new table with the same typed schema, and that copy can then be bound.
            For Each dr As DataRow In drs
                dtUFV.ImportRow(dr)
            Next

            ' The count tested is that of the unfiltered table, so the popup opens even when none
            ' of its rows is UB or UL, and then the list is empty.
            If dt.Rows.Count > 0 Then
                CmbTranCode.Properties.DataSource = Nothing 'Clear the datasource before re-using it
                CmbTranCode.Properties.Columns.Clear()
                CmbTranCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qTrnCode", 50, MYLanguage.Str_TrnCode))
                CmbTranCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TrnDesc", 225, MYLanguage.Str_TransactionDesc))
                CmbTranCode.Properties.DisplayMember = "qTrnCode"
                CmbTranCode.Properties.ValueMember = "qTrnCode"
                ' The filtered copy is bound, not dt, so only UB and UL appear in the list.
                CmbTranCode.Properties.DataSource = dtUFV
                ModClientUtility.BestFitColumns(CmbTranCode)
                CmbTranCode.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the order stock first, then transaction code. A code entered with no stock is cleared
    ''' and focus goes back to the stock editor. Otherwise the description is loaded and
    ''' bSaveRefreshGrid is set.
    ''' </summary>
    Private Sub CmbTranCode_Validated(sender As System.Object, e As System.EventArgs) Handles CmbTranCode.Validated
        Try
            If Me.CmbTranCode.Text = String.Empty Then Exit Sub
            If CmbStock.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectStockCode, _
                                MYLanguage.Str_StockCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The code is cleared before focus moves, so leaving the stock editor does not let
                ' the code through without a stock.
                Me.CmbTranCode.Text = String.Empty
                Me.CmbStock.Focus()
                Exit Sub
            End If

            LoadTranCodeDesc()

            bSaveRefreshGrid = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
