' Lets the user choose a fund, a cycle, a payment entity and a settlement date, then fetches a
' cash projection table from RadarCashService and shows it in a grid. On Load, Init fills the
' three lookups and sets default filters. The fund and cycle editors also reload their lists when
' a dropdown button is pressed or when the user types a value that is not in the list. The load
' button runs LoadCashFlow, which replaces the shared DTCashFlowTrn table and refits the grid.
' Every method except ApplyUIText and LoadCMB passes exceptions to the "PresentationPolicy" policy
' and rethrows only when that policy returns True.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarCash

Public Class UCRCCashFlowProjection

#Region "Enum"

#End Region

#Region "Variable"
    ''' <summary>
    ''' Each successful LoadCashFlow call replaces this table and binds it to the grid, so the grid
    ''' always reflects the most recent fetch.
    ''' </summary>
    Private DTCashFlowTrn As New DsProCshFo.sp_GenCashProjectionDataTable
    ''' <summary>
    ''' This value is read once, when the control instance is created, so it is not refreshed while
    ''' the control stays open. Init uses it as the default settlement date.
    ''' </summary>
    Dim dtBoBizDate As DateTime = UtilityService.GetBoBizDate(0, 0)
#End Region

#Region "Properties"

#End Region

#Region "Events"

#End Region

#Region "Methods"

    ''' <summary>
    ''' The constructor calls this only after InitializeComponent, because the labels, columns and
    ''' editors must already exist.
    ''' </summary>
    Private Sub ApplyUIText()
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        lblPaymentEntity.Text = MYLanguage.Lbl_PaymentEntity
        lblCycle.Text = MYLanguage.Lbl_Cycle
        gcqFundCode.Caption = MYLanguage.Col_FundCode
        gcFundName.Caption = MYLanguage.Col_FundName
        gcSettleDate.Caption = MYLanguage.Col_SettlementDate
        gcAmountFC.Caption = MYLanguage.Col_AmountFC
        gcType.Caption = MYLanguage.Col_Type
        gcqTrnCode.Caption = MYLanguage.Col_TransactionCode
        gcStockCurrency.Caption = MYLanguage.Col_StockCurrency
        gcqCshID.Caption = MYLanguage.Col_CashFlowID
        gcTransactionID.Caption = MYLanguage.Col_TransactionID
        btnLoadAll.Text = MYLanguage.Btn_LoadCashFlow
        GcCashProjectionLisiting.Text = MYLanguage.Hdr_FilterCriteria

        btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, MYLanguage.Stc_LoadCashFlow)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        cmbPaymentEntity.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentEntity, MYLanguage.Stc_PaymentEntity)
        cmbCycle.SuperTip = GetSuperTips(MYLanguage.Stt_Cycle, MYLanguage.Stc_Cycle)
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            ' The casts expose the button and new-value events. Both combos share one pair of
            ' handlers, which tell them apart by control name. cmbPaymentEntity gets no handlers,
            ' so its list comes only from Init.
            AddHandler CType(cmbCycle, ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CType(cmbCycle, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler CType(cmbFundCode, ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CType(cmbFundCode, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' LoadCMB combo.
    ''' </summary>
    ''' <param name="v_ObjCmb">Object Lookup edit.</param>
    ''' <param name="v_sKey">Lookup edit key</param>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        ' The match is on the upper-cased control name, so renaming a control makes this method
        ' load nothing for it. Only the fund lookup uses v_sKey; the other two always load without
        ' a key.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBCYCLE"
                ModClientUtility.QuickCMBLoad("STOCKCYCLE", v_ObjCmb, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            Case "CMBPAYMENTENTITY"
                ModClientUtility.QuickCMBLoad("PAYMENTENTITYSDF", v_ObjCmb, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
        End Select

    End Sub

    ''' <summary>
    ''' cmbControl_ButtonPressed.
    ''' </summary>
    ''' <param name="sender">Object.</param>
    ''' <param name="e">Button pressed event argument.</param>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis and every kind other than Left both reload and open the list, so only the
            ' Left button does nothing.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                ' sender is typed as Object, so ShowPopup is resolved by late binding at run time.
                sender.ShowPopup()
            ElseIf e.Button.Kind <> DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Dim objResult As Object
        Try
            objResult = sender.Text
            ' The event fires for typed text that is not in the list. Empty text is skipped.
            ' Otherwise the typed text is passed as the key, which narrows only the fund lookup.
            If objResult <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>Init.</summary>
    Sub Init()
        Try
            ModClientUtility.QuickCMBLoad("STOCKCYCLE", cmbCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            ' Selecting the first item gives LoadCashFlow a cycle value to read.
            cmbCycle.ItemIndex = 0
            ModClientUtility.QuickCMBLoad("FUNDSDF", cmbFundCode, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            ' "%%" is the same wildcard that LoadCashFlow substitutes for an empty fund code.
            cmbFundCode.Text = "%%"
            ModClientUtility.QuickCMBLoad("PAYMENTENTITYSDF", cmbPaymentEntity, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            cmbPaymentEntity.Text = "%%"
            dtSettleDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' btnLoadAll_Click.
    ''' </summary>
    ''' <param name="sender">Object.</param>
    ''' <param name="e">Event Arguments</param>
    Private Sub btnLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadAll.Click
        Try
            LoadCashFlow()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Function LoadCashFlow() As Boolean
        Try
            LoadCashFlow = False
            ' The EditValue is converted implicitly, so an empty selection becomes 0.
            Dim iCycleID As Integer = cmbCycle.EditValue
            ' The fund code (EditValue) is sent: the editor shows the chosen fund's name.
            Dim sFundCode As String = cmbFundCode.EditValue
            Dim Adtdate As Date = dtSettleDate.DateTime
            ' In VB, a Nothing string equals "", so both an unselected and a blank fund turn into
            ' the "%%" wildcard.
            If sFundCode = "" Then sFundCode = "%%"
            ' Only the date, fund code and cycle are sent; the payment entity selection is not
            ' part of the request.
            DTCashFlowTrn = RadarCashService.GetCashProjection(Adtdate, sFundCode, iCycleID)
            grdTrn.DataSource = DTCashFlowTrn
            ' Column widths are refit after binding, so they match the new rows.
            grdCashFlowTrn.BestFitColumns()
            ' This line runs only when no exception occurred. If the policy swallows an error, the
            ' function returns False. btnLoadAll_Click ignores the result.
            LoadCashFlow = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Handles the Load event of the UCRCCashFlowProjection control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub UCRCCashFlowProjection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Lookups are filled on Load rather than in the constructor, so the service calls run
            ' when the control is shown.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Functions"

#End Region



End Class
