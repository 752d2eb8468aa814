' Lists the unmatured repo or fixed-deposit cash holdings, lets the user tick exactly one, and
' posts its upliftment through ProcessingService.UpliftMM. Initialize resets the controls and
' calls ListUnmatureMM, which reloads DTCashMstHst with an added chkUplift column and binds it to
' the grid. Ticking a row runs gvMMUpliftTrn_CellValueChanging, which keeps a single tick in
' iCheckedRowIndex and pre-fills the rate, the interest received and the accounting-date range.
' Save runs UpliftNSwap and then ValidateSave, reads the ticked row's values by column position,
' fetches an FX rate and posts the upliftment. On success Initialize runs again.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CashService
Imports FendarenServiceRef.RS_ProcessingService
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.RS_Client
Imports FendarenServiceRef.RS_SDFAccounting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef.FendarenServices
Imports System.ComponentModel


''' <summary>
''' Screen for uplifting a single money-market placement. All grid reads in UpliftNSwap and the
''' row-change handler use positions in gvMMUpliftTrn.Columns, so reordering that collection changes
''' which values are posted.
''' </summary>
Public Class UCRPRepoUpliftmentScr

    ''' <summary>
    ''' Sets the captions, labels and tooltips from MYLanguage. It runs from the constructor, so
    ''' bIslamicGlobalFlag is already loaded by the field initializer.
    ''' </summary>
    Private Sub ApplyUIText()
        '===================================================================
        'Description Apply Language
        'Modification:
        'Last Modified Date: 10 Nov 2021
        '===================================================================
        Me.GcMMUpliftment.Text = MYLanguage.Hdr_MMUpliftment
        Me.GcTrantoUplift.Text = MYLanguage.Hdr_TransToUplift
        Me.GcTrantoUplift2.Text = MYLanguage.Hdr_TransToUplift

        Me.LblMoneyMarketType.Text = MYLanguage.Lbl_MoneyMarketType
        LblInterestReceive.Text = MYLanguage.Lbl_InterestReceive
        LblInterestRate.Text = MYLanguage.Lbl_InterestRateMM
        LblRemarks.Text = MYLanguage.Lbl_Remarks

        LblFundTransferTo.Text = MYLanguage.Lbl_FundTransferTo
        LblFI.Text = MYLanguage.Lbl_FinancialInstitution
        LblBankAccountNo.Text = MYLanguage.Lbl_BankAccountNo
        Me.LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        Me.chkBackDated.Text = MYLanguage.Str_BackDated + "?"

        ' Radio index 0 is repo and index 1 is fixed deposit. Elsewhere these map to the
        ' stock-code patterns "R%"/"F%" and to the swap forms "RW"/"FW".
        Me.rgMMType.Properties.Items(0).Description = MYLanguage.Str_Repo
        Me.rgMMType.Properties.Items(1).Description = MYLanguage.Str_FixedDeposit
        Me.rgMMType.SuperTip = GetSuperTips(MYLanguage.Stt_MMType, MYLanguage.Stc_MMType)

        chkTransfer.Text = MYLanguage.Str_TransferReporFDbetFund

        btnSaveUplift.Text = MYLanguage.Btn_Save
        btnSaveUplift.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SaveUplift, MYLanguage.Stc_SaveUplift)

        btnCancelUplift.Text = MYLanguage.Btn_Cancel
        btnCancelUplift.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelUpliftment)

        btnReverseUpliftment.Text = MYLanguage.Btn_ReverseS
        btnReverseUpliftment.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RevPreMature, MYLanguage.Stc_RevPreMature)

        Me.CalcIntReceive.SuperTip = GetSuperTips(MYLanguage.Stt_InterestReceived, MYLanguage.Stc_InteresReceiveMM)
        Me.calcIntRate.SuperTip = GetSuperTips(MYLanguage.Stt_InterestRate, MYLanguage.Stc_InterestRateMM)

        'Grid Money Market Upliftment'

        gcSelect.Caption = MYLanguage.Col_Select
        gcqMasterID.Caption = MYLanguage.Col_MasterID
        gcqFundCode.Caption = MYLanguage.Col_FundCode
        gcqStockCode.Caption = MYLanguage.Col_StockCode
        gcAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        gcPurchaseYTM.Caption = MYLanguage.col_InterestRate
        gcPurchaseDate.Caption = MYLanguage.Col_TradeDate
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gcUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        gcCostFC.Caption = MYLanguage.Col_CostFC
        gcCostSC.Caption = MYLanguage.Col_CostSC
        gcqCPCode.Caption = MYLanguage.Col_FinancialInstitition
        gcqBankAccNo.Caption = MYLanguage.Col_BankAccNo
        gcParcelID.Caption = MYLanguage.Col_ParcelID

        ' Placed after the general captions so the profit wording overwrites the interest wording
        ' when the company setting is on.
        If bIslamicGlobalFlag = True Then
            LblInterestReceive.Text = MYLanguage.Lbl_ProfitReceived
            LblInterestRate.Text = MYLanguage.Lbl_ProfitRateMM
            CalcIntReceive.SuperTip = GetSuperTips(MYLanguage.Stt_ProfitReceived, MYLanguage.Stc_ProfitReceived)
            calcIntRate.SuperTip = GetSuperTips(MYLanguage.Stt_ProfitRate, MYLanguage.Stc_ProfitRate)
            gcAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
            gcPurchaseYTM.Caption = MYLanguage.col_ProfitRate
        End If

    End Sub

    ''' <summary>
    ''' Payment entity of the fund chosen in cmbFundCode. It is set in cmbFundCode_EditValueChanged
    ''' and passed to the FI lookup in cmbFI_ButtonPressed.
    ''' </summary>
    Dim entityPayment As String
    Dim bSingle As Boolean
    ''' <summary>
    ''' Holds the holdings currently bound to the grid. ListUnmatureMM replaces it each time the
    ''' list is reloaded, and UpliftNSwap counts ticks over its rows.
    ''' </summary>
    Dim DTCashMstHst As New dsProGenBo.v_BoAAAPositionMstHstDataTable
    Dim DTCashTrn As New dsProGenBo.v_BoAAAPositionTrnDataTable
    ''' <summary>
    ''' Business date used as the default accounting date. Initialize resets it to the day-0 date,
    ''' and selecting a row shifts it by that holding's cash cycle.
    ''' </summary>
    Dim dtBoBizDate As Date = UtilityService.GetBoBizDate(0)
    Dim bCancel As Boolean
    Dim sEntityPaymentFor As String

    ''' <summary>
    ''' Company setting, read once when the control is created, that switches the interest captions
    ''' to profit captions.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = UtilityService.GetCompanySetting("CoIslamicFlag")

    ''' <summary>
    ''' Wires the shared lookup handlers to both combo boxes after the designer controls exist.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both combos share one glyph handler that rebuilds their list through LoadCmbCtrl. cmbFI
        ' also has cmbFI_ButtonPressed bound through Handles, so two handlers respond to its glyph
        ' button.
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFI.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFI.ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state. It is called on load, on cancel, after a
    ''' successful save, after the reverse dialog closes, and from UpdateGridViewService.
    ''' </summary>
    Public Sub Initialize()
        Try
            dtBoBizDate = UtilityService.GetBoBizDate(0)
            gvMMUpliftTrn.BestFitColumns()
            CalcIntReceive.Value = 0.0
            calcIntRate.Text = 0
            mmRemarks.Text = ""
            ' Index 0 selects repo, which matches the "R%" pattern loaded a few lines below.
            rgMMType.SelectedIndex = 0
            chkTransfer.Checked = False
            cmbFundCode.Text = ""
            cmbFundCode.BackColor = Color.White
            ' The transfer fund, FI and account fields start empty and disabled.
            cmbFundCode.Enabled = False
            cmbFI.Text = ""
            cmbFI.Enabled = False
            cmbFI.BackColor = Color.White
            txtBankAccNo.Text = ""
            txtBankAccNo.Enabled = False
            txtBankAccNo.BackColor = Color.White
            bCancel = False
            ' Reloads the repo holdings so the grid matches the radio selection made above.
            ListUnmatureMM("R%")
            chkBackDated.Checked = False
            Me.deAccountingDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
            ' The accounting date shows the current business date and stays locked until the
            ' back-dated box is ticked.
            Me.deAccountingDate.EditValue = dtBoBizDate
            Me.deAccountingDate.Enabled = False

        Catch ex As Exception
            ' HandleException returns True when the "PresentationPolicy" policy asks for the
            ' exception to be rethrown. Otherwise it is treated as handled and the method just
            ' returns. Every handler in this class uses this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The load handler just runs Initialize so the grid is filled when the control first appears.
    ''' </summary>
    Private Sub UCRPCashRepoUpliftmentScr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Binds cmbFI to bank accounts from the accounting service for the given bank pattern and
    ''' payment entity. It shows counterparty, account number and payment entity columns. EditValue
    ''' becomes the account number because ValueMember is qBankAccNo.
    ''' </summary>
    Private Sub LoadCmbFI3col(ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sEntityPaymentFor As String, ByVal v_sTop As String)
        Try

            Dim dtFI As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable = SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sEntityPaymentFor, v_sTop)
            ' With no rows, the earlier binding is kept and no popup is shown.
            If dtFI.Rows.Count > 0 Then
                cmbFI.Properties.Columns.Clear()
                cmbFI.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                cmbFI.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 200, "Account Number"))
                cmbFI.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentEntity", 150, "Payment Entity"))

                cmbFI.Properties.DisplayMember = "qCPCode"
                cmbFI.Properties.ValueMember = "qBankAccNo"
                cmbFI.Properties.DataSource = dtFI
                cmbFI.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup and binding as LoadCmbFI3col, but without the payment-entity column.
    ''' </summary>
    Private Sub LoadCmbFI2Col(ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sEntityPaymentFor As String, ByVal v_sTop As String)
        Try

            Dim dtFI As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable = SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sEntityPaymentFor, v_sTop)
            If dtFI.Rows.Count > 0 Then
                cmbFI.Properties.Columns.Clear()
                cmbFI.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                cmbFI.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 200, "Account Number"))

                cmbFI.Properties.DisplayMember = "qCPCode"
                cmbFI.Properties.ValueMember = "qBankAccNo"
                cmbFI.Properties.DataSource = dtFI
                cmbFI.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo from the generic lookup service, chosen by the control's name. v_sKey
    ''' carries any text the user typed, and the field, header and width lists are pipe-separated
    ''' strings passed on to SetCMB.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim v_sFields As String, v_sHdr As String, v_nLength As String, objCtrlProp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase
        Dim dsSrcLookup As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        objCtrlProp = v_ObjCtrl.Properties
        Try
            ' Any control whose name is not listed is left untouched.
            Select Case v_ObjCtrl.Name
                Case "cmbFundCode"
                    v_sFields = "qFundCode|FundName"
                    v_sHdr = "Fund Code|Fund Name"
                    v_nLength = "100|250"
                    dsSrcLookup = UtilityService.GetLookUpData(v_sFields, "aaAAAFundSDf", v_sKey)
                    SetCMB(v_ObjCtrl, dsSrcLookup, v_sFields, v_sHdr, v_nLength, 0, 1)
                Case "cmbFI"
                    v_sFields = "qCPCode|CPName|qBankAccNo"
                    v_sHdr = "Financial Institution|FI Name"
                    v_nLength = "100|250|250"
                    ' Counterparties are restricted with the filter " qCPType=4 ", and qBankAccNo
                    ' is brought back as a third field.
                    dsSrcLookup = UtilityService.GetLookUpData(v_sFields, "aaAAACounterPartySdf", v_sKey, " qCPType=4 ")
                    SetCMB(v_ObjCtrl, dsSrcLookup, v_sFields, v_sHdr, v_nLength, 0, 1)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list and opens the popup only for the drop-down glyph button, not for other
    ''' buttons on the editor.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCmbCtrl(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Uses the text the user typed as the lookup key and reopens the popup with the matching
    ''' entries. Nothing happens when the text is empty.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If (sender.Text <> Nothing) Then
                LoadCmbCtrl(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancelUplift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelUplift.Click
        '-------------------------------------------------------------------=
        'Description = Cancel Upliftment
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid with repo holdings ("R%") for index 0, or fixed-deposit holdings ("F%")
    ''' otherwise.
    ''' </summary>
    Private Sub rgMMType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgMMType.SelectedIndexChanged
        '-------------------------------------------------------------------=
        'Description = Change Value of Uplift Placment
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            Dim v_sStockCodeMM As String
            If rgMMType.SelectedIndex = 0 Then
                v_sStockCodeMM = "R%"
            Else
                v_sStockCodeMM = "F%"
            End If

            ListUnmatureMM(v_sStockCodeMM)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A fund must be chosen first because the FI list is filtered by that fund's payment entity.
    ''' </summary>
    Private Sub cmbFI_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFI.ButtonPressed
        '-------------------------------------------------------------------=
        'Description = Load Combo Box
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                If cmbFundCode.Text = "" Then
                    MsgBox(MYLanguage.Str_SelectFundtoProceed, MsgBoxStyle.Critical, MYLanguage.Str_Error)

                Else
                    ' "%%" is passed as the bank code pattern and an empty string as the last
                    ' argument, so the list is limited only by entityPayment and
                    ' sEntityPaymentFor.
                    LoadCmbFI3col("%%", entityPayment, sEntityPaymentFor, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies the account number into txtBankAccNo, since cmbFI's ValueMember is qBankAccNo.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged
        '-------------------------------------------------------------------=
        'Description = Change Value of combo box

        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            txtBankAccNo.Text = cmbFI.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen fund, keeps its payment entity for the FI lookup, and clears the FI and
    ''' account fields, which belong to the previous fund.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged
        '-------------------------------------------------------------------=
        'Description = Change Value of Fund Code
        ' 
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            ' Takes the first row returned for the fund code. An unknown code raises an error that
            ' the Catch below hands to the policy.
            Dim dtFund As dsSDFTran.aaAAAFundSdfRow = SDFTranService.GetFundByCode(cmbFundCode.Text)(0)
            entityPayment = dtFund.PaymentEntityLoc
            cmbFI.Text = ""
            txtBankAccNo.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' v_sStockCodePrefix is a stock-code pattern such as "R%" or "F%", passed straight to the cash
    ''' service.
    ''' </summary>
    Private Sub ListUnmatureMM(ByVal v_sStockCodePrefix As String)
        '-------------------------------------------------------------------=
        'Description = List Upliftment data in cash holding
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            ' Replaces the table, so any ticks and the old binding are discarded.
            DTCashMstHst = CashService.GetCashHoldingByStockCode(v_sStockCodePrefix)

            ' Adds a client-side Boolean tick column to every fetched table before binding. Each
            ' row starts at False so the tick count in UpliftNSwap never meets a null.
            Dim dcChkUplift As New DataColumn("chkUplift", GetType(Boolean))
            DTCashMstHst.Columns.Add(dcChkUplift)

            For nRow As Integer = 0 To DTCashMstHst.Rows.Count - 1
                DTCashMstHst(nRow)("chkUplift") = False
            Next

            gcMMUpliftTrn.DataSource = DTCashMstHst
            gvMMUpliftTrn.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Row handle of the currently ticked grid row. The value -1 means nothing has been ticked yet.
    ''' </summary>
    Dim iCheckedRowIndex As Int32 = -1

    ''' <summary>
    ''' Enforces a single tick and pre-fills the upliftment inputs from the ticked row. It runs
    ''' while the cell is still changing, so the fields update as soon as the box is clicked.
    ''' </summary>
    Private Sub gvMMUpliftTrn_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvMMUpliftTrn.CellValueChanging
        '-------------------------------------------------------------------=
        'Description=Select the placement to uplift
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            Dim dv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Only a tick being set reacts here. Clearing a tick changes nothing else.
            If e.Column.FieldName = "chkUplift" And e.Value = True Then

                ' Clears the previous tick first. On the very first selection the old handle is
                ' still -1.
                Dim iOld_CheckedRowIndex = iCheckedRowIndex
                dv.SetRowCellValue(iOld_CheckedRowIndex, "chkUplift", False)

                ' The new row handle is stored before the reads below, which all use
                ' iCheckedRowIndex.
                iCheckedRowIndex = e.RowHandle
                dv.SetRowCellValue(e.RowHandle, "chkUplift", True)

                Dim T1CashFundCode As String = dv.GetRowCellValue(iCheckedRowIndex, "qFundCode")
                Dim T1Cashstockcode As String = dv.GetRowCellValue(iCheckedRowIndex, "qStockCode")
                ' The fund and stock code give a settlement cycle, and the business date moved by
                ' that many days becomes the latest allowed accounting date.
                Dim T1CashTplus As Integer = UtilityService.GetCashCycle(T1CashFundCode, T1Cashstockcode)
                dtBoBizDate = UtilityService.GetBoBizDate(T1CashTplus)

                ' The grid holds the rate as a fraction while the editor shows a percentage. For
                ' example, 0.035 becomes 3.5, and UpliftNSwap divides it by 100 again before
                ' posting.
                calcIntRate.EditValue = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(5).FieldName) * 100
                CalcIntReceive.EditValue = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(4).FieldName)

                ' The accounting date is bounded below by the ticked row's column-6 date.
                deAccountingDate.Properties.MinValue = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(6).FieldName)
                ' It is bounded above by the cycle-shifted business date, and defaults to that
                ' date.
                deAccountingDate.Properties.MaxValue = dtBoBizDate
                deAccountingDate.EditValue = dtBoBizDate

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The grid is cleared and the screen reset only when the upliftment was actually posted.
    ''' </summary>
    Private Sub btnSaveUplift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUplift.Click
        '-------------------------------------------------------------------=
        'Description = Confirmation Upliftment
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=
        Try
            If UpliftNSwap() = True Then
                gcMMUpliftTrn.DataSource = Nothing
                Initialize()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after UpliftMM has been called and the done message shown. Every
    ''' rejection, a "No" answer, or a handled error returns False.
    ''' </summary>
    Private Function UpliftNSwap() As Boolean
        '----------------------------------------------------------------------------------------------------------
        'Description = Upliftment Function
        ' 
        'Modification:
        'Last Modified Date: 11 Sep, 2021
        '----------------------------------------------------------------------------------------------------------
        Try
            UpliftNSwap = False

            Dim sCashMtyStockCode As String = "", sCashMtyCCY As String = "", sSwap_Form As String = "", sRemark As String = ""
            Dim iCash_T1Cycle As Integer = 0
            Dim dSpotRate As Double = 0.0, dAccruedInterest As Double, dCostFC As Double = 0.0, dCostSC As Double, dYear As Double = 0.0
            Dim dTotalAccruedInterestAES As Double = 0.0

            Dim dtTrandate As DateTime
            Dim dtFxNewTrandate As DateTime

            Dim sMMUplift_StockCode As String = ""
            Dim sMsgCode As String = ""
            Dim sMsg As String = ""

            Dim sCashMMUplift_StockCode As String = "", sCashMMUplift_Counterparty As String = ""
            Dim sCashMMUplift_CostCenterStockCash As String = ""
            Dim sFromFund As String = "", sToFund As String = ""

            Dim sParcelID As String = ""

            'Number of record selected
            Dim iNoOfRecordSelect As Integer = 0

            ' Counts ticks by row position in the view, from 0 to the table's row count minus 1.
            For nRow As Integer = 0 To DTCashMstHst.Rows.Count - 1
                If gvMMUpliftTrn.GetRowCellValue(nRow, "chkUplift") Then
                    iNoOfRecordSelect += 1
                End If
            Next
            ' Exactly one tick is required: none and more than one are both refused with a
            ' message.
            If iNoOfRecordSelect = 0 Then
                MessageBox.Show(MYLanguage.Str_NoRecordSelected, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf iNoOfRecordSelect > 1 Then
                MessageBox.Show(MYLanguage.Str_NotAllwMoreThan1, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ' Column 1 gives the stock code, which is shown in the confirmation prompt and then
            ' posted.
            sMMUplift_StockCode = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(1).FieldName)

            ' All posting logic sits inside this branch. When chkTransfer is ticked, the method
            ' skips it and returns False without a message.
            If Me.chkTransfer.Checked = False Then
                If MessageBox.Show(MYLanguage.Str_AreYouSuretoUplift + vbCrLf + sMMUplift_StockCode, _
                           MYLanguage.Str_AreYouSure, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If ValidateSave() = False Then
                        UpliftNSwap = False
                        Exit Function
                    End If

                    ' A back-dated accounting date must be later than the ticked row's column-6
                    ' date. For example, a date equal to it is refused.
                    If chkBackDated.Checked And deAccountingDate.EditValue <= gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(6).FieldName) Then
                        MessageBox.Show("Error! Accounting Date = Trade Date.")
                        UpliftNSwap = False
                        Exit Function
                    End If

                    ' Swap form "RW" is used for repo and "FW" for fixed deposit, following the
                    ' radio selection.
                    If rgMMType.SelectedIndex = 0 Then
                        sSwap_Form = "RW"
                    Else
                        sSwap_Form = "FW"
                    End If

                    ' The remaining inputs come from the ticked row by position: 2 and 3 are the
                    ' from and to funds, 8 and 9 the two costs, 10 the total accrued interest, 11
                    ' the cost-centre value, 12 the counterparty and 13 the parcel ID.
                    sCashMtyStockCode = sMMUplift_StockCode
                    sFromFund = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(2).FieldName)
                    sToFund = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(3).FieldName)

                    dtTrandate = deAccountingDate.EditValue

                    dCostFC = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(8).FieldName)
                    dCostSC = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(9).FieldName)

                    dTotalAccruedInterestAES = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(10).FieldName)

                    sCashMMUplift_CostCenterStockCash = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(11).FieldName)
                    sCashMMUplift_Counterparty = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(12).FieldName)

                    sParcelID = gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(13).FieldName)

                    ' Looks up the from-fund's qCPCode in aaAAAFundSdf. It is passed to UpliftMM
                    ' in the slot taken by sCashMMUplift_StockCode.
                    sCashMMUplift_StockCode = UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", sFromFund, "")
                    ' The posting currency is the StockCurrency of the security whose qCshLink
                    ' equals the to-fund.
                    sCashMtyCCY = UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qCshLink", sToFund, "")

                    ' iCash_T1Cycle stays 0 in this method, so the FX date is not shifted by any
                    ' settlement cycle.
                    dtFxNewTrandate = UtilityService.GetBoBizDate(iCash_T1Cycle, 0)

                    'FXSource
                    Dim iSource As Integer = 0
                    ' The fund's FXSource setting selects the rate source. The rate fetched next
                    ' converts the from-fund's currency into sCashMtyCCY, and any error text comes
                    ' back in sMsg.
                    iSource = UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFromFund, "")

                    'Get Fx Rate
                    dSpotRate = UtilityService.GetExchangeRate(dtFxNewTrandate, UtilityService.GetFundCurrency(sFromFund), sCashMtyCCY, 1, "T", 3, sMsgCode, sMsg, iSource)

                    ' An empty sMsg is treated as success. Any text in it is thrown below and
                    ' reported through the exception policy.
                    If Trim(sMsg) = "" Then
                        ' Appends the holding's original rate (column 5) and maturity date (column
                        ' 7) to the user's remarks. For example, "note
                        ' --LastData--InterestRate:0.035--MaturityDate:…".
                        sRemark = mmRemarks.Text + " " + "--LastData--" + "InterestRate:" + gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(5).FieldName).ToString() + "--MaturityDate:" & gvMMUpliftTrn.GetRowCellValue(iCheckedRowIndex, gvMMUpliftTrn.Columns(7).FieldName)
                        dAccruedInterest = CalcIntReceive.Value
                        ' Converts the on-screen percentage back to a fraction. For example, 3.5
                        ' becomes 0.035.
                        dYear = calcIntRate.Value / 100

                        ' Shows the processing splash only around the service call. It is closed
                        ' afterwards, and also in the Catch if the call fails.
                        ShowWaitForm(True)

                        ' The accounting date is passed in all five date positions, dCostFC in
                        ' three places and dCostSC in two. The current time and the signed-in
                        ' user's ID are sent as well.
                        ProcessingService.UpliftMM(sCashMtyStockCode, dYear, False, sSwap_Form, sFromFund, sToFund, dtTrandate, dtTrandate,
                                                   dtTrandate, dtTrandate, dtTrandate, sCashMMUplift_CostCenterStockCash, sCashMtyCCY, dSpotRate, dCostFC, dTotalAccruedInterestAES,
                                                   dCostSC, dCostFC, dCostFC, sCashMMUplift_StockCode, sCashMMUplift_Counterparty, dCostSC, sRemark, dAccruedInterest, sParcelID, Date.Now.ToString, SecurityManager.CurrentUser.U_ID)
                        ShowWaitForm(False)

                        ' A posting dated off today's business date prompts the user to roll the
                        ' related TB and NAV data.
                        If dtTrandate <> UtilityService.GetBoBizDate(0) Then
                            XtraMessageBox.Show("Upliftment Done. Please roll the related data with TB and NAV.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show("Upliftment Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                        UpliftNSwap = True
                        Exit Function
                    Else
                        ' The FX lookup's message becomes the exception text.
                        Throw New Exception(sMsg)

                    End If
                Else
                    ' Answering "No" shows a stopped message and returns False.
                    MessageBox.Show(MYLanguage.Str_UpliftmentStop, MYLanguage.Str_Upliftment, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Closes any splash still open, so a failure inside UpliftMM does not leave it on
            ' screen.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns False through errExit whenever a check fails or the user declines a prompt. It may
    ''' also zero the interest fields after the user agrees.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        '-------------------------------------------------------------------=
        'Description=Confirmation Upliftment
        'Modification:
        'Last Modified Date: 12 Mar, 18
        '-------------------------------------------------------------------=

        Try
            ' Starts as True, so reaching Exit Function without a GoTo means the input passed.
            ValidateSave = True

            ' For a transfer, a fund, an FI and an account number are all required, and the
            ' interest fields are then cleared.
            If chkTransfer.Checked = True Then
                If cmbFundCode.Text = "" Then
                    MessageBox.Show(MYLanguage.Str_EmptyFundDisallowedTransferRepo, MYLanguage.Str_MsgHdrEmptyFundCode, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    GoTo errExit
                End If
                If cmbFI.Text = "" Or txtBankAccNo.EditValue = "" Then
                    MessageBox.Show(MYLanguage.Str_SourceBankAccountNotFoundContent, MYLanguage.Str_SourceBankAccountNotFound, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    GoTo errExit
                Else
                    ' Setting a numeric editor's Value to Nothing gives it zero.
                    CalcIntReceive.Value = Nothing
                    calcIntRate.Value = Nothing
                End If
            Else
                ' Empty or zero interest received must be confirmed. Only in that case is the rate
                ' checked for zero too.
                If Trim(CalcIntReceive.Value) = "" Or Trim(CalcIntReceive.Value) = 0 Then
                    If MessageBox.Show(MYLanguage.Str_SureInterestReceive0,
                          MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' The user accepted zero interest, so the value is stored as zero.
                        CalcIntReceive.Value = Nothing
                    Else
                        GoTo errExit
                    End If

                    If Trim(calcIntRate.Value) = "" Or Trim(calcIntRate.Value) = 0 Then
                        If MessageBox.Show(MYLanguage.Str_SureInterestRate0,
                              MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' The string " 0.00" is converted to a zero rate.
                            calcIntRate.Value = " 0.00"
                        Else
                            GoTo errExit
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
        Exit Function
' Reached only through GoTo from a failed check.
errExit:
        ValidateSave = False
    End Function

    ''' <summary>
    ''' Ticking the box unlocks the accounting date. Unticking it restores dtBoBizDate, which may
    ''' already be shifted by the ticked row's cash cycle.
    ''' </summary>
    Private Sub chkBackDated_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackDated.CheckedChanged
        If chkBackDated.Checked Then
            deAccountingDate.Enabled = True
        Else
            ' The text and EditValue are both set so the display and the bound value agree.
            Me.deAccountingDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
            Me.deAccountingDate.EditValue = dtBoBizDate
            deAccountingDate.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Public refresh entry: it unbinds the grid, resets the screen and makes sure the grid is
    ''' enabled again.
    ''' </summary>
    Public Sub UpdateGridViewService()
        gcMMUpliftTrn.DataSource = Nothing
        Initialize()
        gcMMUpliftTrn.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the list of upliftments to reverse as a modal dialog, then reloads this screen so
    ''' reversed holdings reappear.
    ''' </summary>
    Private Sub btnReverseUpliftment_Click(sender As Object, e As EventArgs) Handles btnReverseUpliftment.Click
        Try
            Dim frm As New FormRPReversePreMatureList
            Me.Cursor = Cursors.WaitCursor
            ' ShowDialog blocks until the dialog closes, so Initialize below sees the result of
            ' any reversal.
            frm.ShowDialog()
            Me.Cursor = Cursors.Default
            ' Reloads the holdings and clears the inputs after the dialog closes.
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' True shows the processing splash and False closes it. Any open splash is closed first, so
    ''' only one is shown at a time.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' CloseForm(False) runs before ShowForm so a splash left open is replaced rather
                ' than duplicated.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the open splash caption and appends " Please wait..." to the description. For example,
    ''' "Posting" becomes "Posting Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' Relies on a splash shown earlier through ShowWaitForm.
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
