' Loads existing cash placements for a chosen placement date and optional payment entity into an
' editable grid. It lets the user change placement terms by settlement group, then writes the
' selected rows back or cancels them. GridBinding fills the class-level table dt from the service,
' adds client-side columns (cash available, cash left, injection, breach and approval flags,
' issuer codes) and binds it to gcDetail. btnUpload_Click may first run an issuer-group share
' check through GlobalLimit, then copies selected rows into PlacementDT and BreachDT and runs
' CashLimit; it then either saves through EditPlacement or flags rows through ManageBreach.
' breachMode and BreachDT carry state from one upload attempt to the next, where ManageApproved
' copies approvals back into dt before BreachDT is cleared.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Public Class UcRCOmnibusPlacementEdit

#Region "Variables"
    ''' <summary>
    ''' Read once when the control is created. A value of 100 switches the issuer-group check off:
    ''' btnUpload_Click skips it and the constructor only makes btnGlobalLimit visible for other
    ''' values. Any other value is compared against the largest group share expressed as a
    ''' percentage.
    ''' </summary>
    Public GLimit As Integer = FendarenServices.UtilityService.GetCompanySetting("GlobalLimit")
    ''' <summary>
    ''' Working table bound to the grid, replaced by each GridBinding call. Cell edits, upload,
    ''' cancel and GlobalLimit all read or change this same instance.
    ''' </summary>
    Dim dt As New RS_CashService.DsProCshFo.FoCshPositionTrnDataTable
    ''' <summary>
    ''' Start-of-day cash available for every fund, looked up by qFundCode. It is refreshed by
    ''' GridBinding and UpdateCashAvailable.
    ''' </summary>
    Dim dtCsh As New RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
    ''' <summary>
    ''' Fixed when the control is created. Cash-available queries always use this date, even after
    ''' the user picks a different date in dtMaturityDate.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Lookup editors built in InitCMB and attached to individual cells in
    ''' GridView2_CustomRowCellEdit.
    ''' </summary>
    Dim cmbCashType As New RepositoryItemLookUpEdit
    Dim cmbCPCode As New RepositoryItemLookUpEdit
    Dim cmbBankAcc As New RepositoryItemLookUpEdit
    Dim riRoll As New RepositoryItemLookUpEdit
    Dim riAccruedValuation As New RepositoryItemLookUpEdit

#End Region

    ''' <summary>
    ''' Sets captions and also fills the message and flag-name fields used later. InitCMB reads the
    ''' rollover and valuation names, so this must run before any grid load; the constructor
    ''' guarantees that.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPaymentEntity.Text = MYLanguage.Lbl_PaymentEntity
        lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate

        GvSelect.Caption = MYLanguage.Col_Select
        GvFundCode.Caption = MYLanguage.Col_FundCode
        GvFundName.Caption = MYLanguage.Col_FundName
        GvCustodian.Caption = MYLanguage.Col_Custodian
        GvCashAvailable.Caption = MYLanguage.Col_CashAvailable
        GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
        GvPlacement.Caption = MYLanguage.Col_Placement
        GvBankBalance.Caption = MYLanguage.Col_BankBalance
        GvRate.Caption = MYLanguage.Col_Rate
        GvTenor.Caption = MYLanguage.Col_Tenor
        GvPlacementType.Caption = MYLanguage.Col_PlacementType
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvFIDealer.Caption = MYLanguage.Col_FIDealer
        GvBankAccount.Caption = MYLanguage.Col_BankAccNo
        GvPlaceDate.Caption = MYLanguage.Col_PlaceDate
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvOmnibusGroup.Caption = MYLanguage.Col_OmnibusGroup
        GvRemark.Caption = MYLanguage.Col_Remarks
        GvRollOverFlag.Caption = MYLanguage.Col_RollOverFlag
        GvAccruedValuation.Caption = MYLanguage.Col_CshAccVal

        btnLoadAll.Text = MYLanguage.Btn_Download
        btnDelete.Text = MYLanguage.Stt_CancelPlacement
        btnGlobalLimit.Text = MYLanguage.Btn_GlobalLimit
        btnUpload.Text = MYLanguage.Stt_EditPlacement

        ' The cash-breach message fields have hard-coded defaults in their declarations, but those
        ' defaults are overwritten here.
        strMsgGlobalLimitBreach = MYLanguage.Str_MsgGlobalLimitBreach
        strMsgHdrGlobalLimitBreach = MYLanguage.Str_MsgHdrGlobalLimitBreach
        strInvalidStockCode = MYLanguage.Str_InvalidStockCode
        strMsgCashBreach = MYLanguage.Str_MsgCashBreach
        strMsgHdrCashBreach = MYLanguage.Str_MsgHdrCashBreach
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgEditedSuccessful = MYLanguage.Str_MsgEditedSuccessful
        strMsgBreachRecordAdded = MYLanguage.Str_MsgBreachRecordAdded
        strDeleteConfirmation = MYLanguage.Str_CancelConfirmation
        strMsgDeletePlacementByPaymentEntity = MYLanguage.Str_MsgDeletePlacementByPaymentEntity
        strMsgDeleteSuccessful = MYLanguage.Str_MsgCancelSuccessful
        strCashRollOrNewPlacementFlag0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
        strCashRollOrNewPlacementFlag1 = MYLanguage.Str_CashRollOrNewPlacementFlag1
        strCashRollOrNewPlacementFlag2 = MYLanguage.Str_CashRollOrNewPlacementFlag2
        StrCmdCshValuation0 = MYLanguage.Str_StrCmdCshValuation0
        StrCmdCshValuation1 = MYLanguage.Str_StrCmdCshValuation1

        btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadPlacement, MYLanguage.Stc_LoadPlacement)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_CancelPlacement, MYLanguage.Stc_CancelPlacement)
        btnGlobalLimit.SuperTip = GetSuperTips(MYLanguage.Stt_ViewGlobalLimit, MYLanguage.Stc_ViewGlobalLimit)
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_UploadPlacement, MYLanguage.Stc_UploadPlacement)
        dtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)

    End Sub

    ''' <summary>
    ''' InitializeComponent must come first so the controls exist before ApplyUIText sets their
    ''' text. The placement date starts at the business date, and GridBinding later sends it as the
    ''' download filter.
    ''' </summary>
    Public Sub New()
        Try

            InitializeComponent()
            ApplyUIText()


            ' Both handlers reload the payment-entity list on demand instead of at construction.
            AddHandler CmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            If GLimit <> 100 Then btnGlobalLimit.Visible = True
            dtMaturityDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

        Catch ex As Exception
            ' The exception goes to the "PresentationPolicy" handler and is rethrown only when
            ' that handler returns True; otherwise it is swallowed and the control stays as far as
            ' it was built.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region " >>>Get Value on Combobox<<< "

    ''' <summary>
    ''' Chooses what to load by the uppercased control name. Only "CMBFI" is handled; any other
    ''' control is left untouched. v_sKey carries the text the user typed, as a filter for the list.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFI"
                QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try

            ' Both branches do the same thing, so any editor button reloads the list and opens the
            ' popup.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(CType(sender, LookUpEdit))
                ' ShowPopup is called late-bound on the Object sender.
                sender.ShowPopup()
            Else
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text does not match an item in the list. It reloads the list using that text
    ''' as the key and reopens the popup.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try

            ' Comparing a string with Nothing treats Nothing as an empty string, so empty text
            ' skips the reload.
            If sender.Text <> Nothing Then

                LoadCMB(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region
#Region "Grid View"

    ''' <summary>
    ''' Rebuilds dt from the service and recomputes every derived column, which discards any unsaved
    ''' edits. The grid is detached first so it never shows a half-built table.
    ''' </summary>
    Public Sub GridBinding()
        Dim strCode As String
        gcDetail.DataSource = Nothing
        dt.Rows.Clear()

        ' Convert.ToString turns a Nothing EditValue into an empty string, so Length is always
        ' readable here. An empty selection is sent as vbNullString instead of "".
        If Convert.ToString(CmbFI.EditValue).Length > 0 Then
            strCode = Convert.ToString(CmbFI.EditValue)
        Else
            strCode = vbNullString
        End If

        ' dt is replaced by the service result, so the Rows.Clear above only emptied the previous
        ' table.
        dt = FendarenServices.CashService.DownloadPlacement(g_CurrentCompanyID, dtMaturityDate.DateTime, strCode, vbNullString, 1, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"), SecurityManager.CurrentUser.U_ID)

        ' Uses dtBizDate and the pattern "%%" for the fund, independent of the date picked in
        ' dtMaturityDate.
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 0, dtBizDate, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))

        ' These client-only columns are not typed properties of the row class, so the rest of the
        ' class reads them through Item("...").
        dt.Columns.Add(New DataColumn("Injection", GetType(System.Decimal)))
        dt.Columns.Add(New DataColumn("OldFaceValue", GetType(System.Decimal)))
        dt.Columns.Add(New DataColumn("CashAvailable", GetType(System.Decimal)))
        dt.Columns.Add(New DataColumn("CashLeft", GetType(System.Decimal)))
        dt.Columns.Add(New DataColumn("Breach", GetType(System.Boolean)))
        dt.Columns.Add(New DataColumn("Notes", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Approved", GetType(System.Boolean)))
        dt.Columns.Add(New DataColumn("FundName", GetType(System.String)))
        dt.Columns.Add(New DataColumn("qIssuerGrpCode", GetType(System.String)))
        dt.Columns.Add(New DataColumn("qIssuerCode", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Selection", GetType(System.Boolean)))

        ' Both tables must have rows; otherwise the no-data message shows and the grid stays
        ' unbound because DataSource was cleared above.
        If dt.Rows.Count > 0 And dtCsh.Rows.Count > 0 Then

            For i = 0 To dt.Rows.Count - 1
                ' Worked example: CashAvailable 1,000,000 and FaceValue 1,200,000 give CashLeft
                ' -200,000 and Injection 200,000. OldFaceValue keeps 1,200,000 so GlobalLimit can
                ' subtract the amount already placed.
                dt(i)("CashAvailable") = dtCsh.Select("qFundCode='" & dt(i).qFundCode & "'")(0).Item("CashAvailable")
                dt(i).Item("CashLeft") = dt(i).Item("CashAvailable") - dt(i).FaceValue
                dt(i).Item("OldFaceValue") = dt(i).FaceValue
                ' Rate is shown as a percentage (0.035 becomes 3.5). The upload divides by 100
                ' again, and each reload starts from service values, so the scaling is never
                ' applied twice.
                dt(i).Rate = dt(i).Rate * 100
                dt(i).Item("Breach") = False
                dt(i).Item("Approved") = False
                dt(i).Item("Selection") = False
                dt(i).Item("Notes") = ""
                dt(i).Item("Injection") = (dt(i).Item("CashAvailable") - dt(i).FaceValue) * -1

                ' Each row needs three lookups. qIssuerGrpCode is looked up from qIssuerCode, so
                ' the order of these lines matters. GlobalLimit groups rows by qIssuerGrpCode.
                dt(i).Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", dt(i).qFundCode, "")
                dt(i).Item("qIssuerCode") = FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", dt(i).qCPCode, "")
                dt(i).Item("qIssuerGrpCode") = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", CStr(dt(i).Item("qIssuerCode")), "")
            Next

            ' Lookup sources are rebuilt on every successful load.
            InitCMB()
            gcDetail.DataSource = dt
            GridView2.BestFitColumns()
            ' Freshly loaded rows carry no breach or approval state, so the breach mode from an
            ' earlier upload no longer applies.
            breachMode = False
        Else
            MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        GridBinding()
    End Sub

    ''' <summary>
    ''' Most fields are shared by a settlement group. An edit to one row is copied to every dt row
    ''' with the same SettleGroup, the edited row included. Rows changed directly on dt do not raise
    ''' this event again, which is why RefreshDataSource runs at the end.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Dim view As GridView = CType(sender, GridView)

        If e.Column.FieldName = "Tenor" Then

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.Tenor = e.Value
                    ' Maturity is the trade date plus Tenor days, read from the edited row; for
                    ' example, trade day D with Tenor 30 gives D+30.
                    row.MaturityDate = DateAdd(DateInterval.Day, CDbl(view.GetRowCellValue(e.RowHandle, "Tenor")), CDate(view.GetRowCellValue(e.RowHandle, "TradeDate")))

                End If
            Next
        End If
        If e.Column.FieldName = "Rate" Then

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.Rate = e.Value

                End If
            Next
        End If

        If e.Column.FieldName = "FIDealer" Then 'Dealer Selection

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.FIDealer = e.Value

                End If
            Next
        End If

        ' Rebuilds the stock code as cash type, global currency and the counterparty's CshCP
        ' joined by "*". Writing it with SetRowCellValue raises this event again for qStockCode,
        ' which spreads the code and recalculates maturity across the group.
        If e.Column.FieldName = "qCshType" Then

            ' Takes CshCP from the first row returned for the edited row's counterparty code.
            Dim strCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(view.GetRowCellValue(e.RowHandle, "qCPCode")).Item(0).CshCP
            Dim stockCode As String = view.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency + "*" + strCshCP

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") = True Then
                view.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                ' If the built code is not in the security table, qStockCode keeps its old value,
                ' but the cash type below is still copied to the group.
                MsgBox(strInvalidStockCode + stockCode)
            End If

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.qCshType = e.Value

                End If
            Next
        End If

        ' Same stock-code rebuild as for a cash-type change. Issuer and issuer-group codes are
        ' also looked up again, so GlobalLimit counts the group under its new issuer group.
        If e.Column.FieldName = "qCPCode" Then
            Dim strCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(view.GetRowCellValue(e.RowHandle, "qCPCode")).Item(0).CshCP
            Dim stockCode As String = view.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency + "*" + strCshCP

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") = True Then
                view.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                MsgBox(strInvalidStockCode + stockCode)
            End If

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.qCPCode = e.Value
                    row.Item("qIssuerCode") = FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", CStr(e.Value), "")
                    row.Item("qIssuerGrpCode") = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", CStr(row.Item("qIssuerCode")), "")
                End If
            Next
        End If

        If e.Column.FieldName = "qStockCode" Then
            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.qStockCode = e.Value
                    row.MaturityDate = DateAdd(DateInterval.Day, CDbl(view.GetRowCellValue(e.RowHandle, "Tenor")), CDate(view.GetRowCellValue(e.RowHandle, "TradeDate")))
                End If
            Next
        End If

        If e.Column.FieldName = "SourceBankAccNo" Then

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.SourceBankAccNo = e.Value
                End If
            Next
        End If

        ' FaceValue is kept equal to CashAvailable plus Injection. Example: CashAvailable 500 and
        ' Injection 100 set FaceValue to 600. That raises this event for FaceValue, which sets
        ' CashLeft to -100 and Injection back to 100.
        Dim oldCash As Double
        If e.Column.FieldName = "Injection" Then
            oldCash = CDbl(view.GetRowCellValue(e.RowHandle, "CashAvailable"))
            view.SetRowCellValue(e.RowHandle, "FaceValue", CDbl(e.Value + oldCash))

        End If

        Dim oldFace As Double
        If e.Column.FieldName = "FaceValue" Then
            oldFace = CDbl(view.GetRowCellValue(e.RowHandle, "CashAvailable"))
            view.SetRowCellValue(e.RowHandle, "CashLeft", oldFace - e.Value)
            ' Writing Injection straight to the data row, not through SetRowCellValue, keeps the
            ' FaceValue and Injection branches from calling each other in a loop.
            view.GetDataRow(e.RowHandle).Item("Injection") = CDec(e.Value - oldFace)
        End If

        ' Selecting one row selects its whole settlement group, so upload and cancel always act on
        ' complete groups.
        If e.Column.FieldName = "Selection" Then

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.Item("Selection") = e.Value
                End If
            Next
            ' Closes the active check-box editor so the group-wide value shown is not overwritten
            ' by the editor's pending value.
            gcDetail.FocusedView.CloseEditor()

        End If

        If e.Column.FieldName = "RolloverFlag" Then

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.RolloverFlag = e.Value
                End If
            Next
        End If

        If e.Column.FieldName = "FoCshAccruedValuation" Then
            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If row.SettleGroup = view.GetRowCellValue(e.RowHandle, "SettleGroup") Then
                    row.FoCshAccruedValuation = e.Value
                End If
            Next
        End If
        ' Needed because the group loops change dt rows directly, not through the view.
        gcDetail.RefreshDataSource()

    End Sub

    ''' <summary>
    ''' Binds lookups for cash type, counterparty, bank account, rollover flag and accrued
    ''' valuation. The bank-account list starts with all accounts; GridView2_ShownEditor narrows it
    ''' per row when the editor opens.
    ''' </summary>
    Sub InitCMB()

        'Initialize Cash Type Combobox
        cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType()
        cmbCashType.DisplayMember = "CshTypeDesc"
        cmbCashType.ValueMember = "qCshType"
        gcDetail.RepositoryItems.Add(cmbCashType)

        cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList()
        cmbCPCode.DisplayMember = "qCPCode"
        cmbCPCode.ValueMember = "qCPCode"
        gcDetail.RepositoryItems.Add(cmbCPCode)

        cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo from aaAAABankAccountSdf")
        cmbBankAcc.DisplayMember = "qBankAccNo"
        cmbBankAcc.ValueMember = "qBankAccNo"
        gcDetail.RepositoryItems.Add(cmbBankAcc)

        'rollover combo box
        Dim dtRoll As New DataTable

        Dim fValue As New DataColumn("RolloverFlag", GetType(Integer))
        Dim fName As New DataColumn("FlagName", GetType(String))
        dtRoll.Columns.Add(fValue)
        dtRoll.Columns.Add(fName)

        ' A VB array declared with upper bound 2 has three elements, so rollover values 0, 1 and 2
        ' are created. Each value is its own index.
        Dim drRoll(2) As DataRow
        For i = 0 To drRoll.Length - 1
            drRoll(i) = dtRoll.NewRow()
            drRoll(i)("RolloverFlag") = i
        Next

        ' The display names come from ApplyUIText, so it must have run before this.
        drRoll(0)("FlagName") = strCashRollOrNewPlacementFlag0
        drRoll(1)("FlagName") = strCashRollOrNewPlacementFlag1
        drRoll(2)("FlagName") = strCashRollOrNewPlacementFlag2

        dtRoll.Rows.Add(drRoll(0))
        dtRoll.Rows.Add(drRoll(1))
        dtRoll.Rows.Add(drRoll(2))

        riRoll.DataSource = dtRoll
        riRoll.DisplayMember = "FlagName"
        riRoll.ValueMember = "RolloverFlag"
        gcDetail.RepositoryItems.Add(riRoll)

        'Accrued Valuation
        Dim dtAccruedValuation As New DataTable

        Dim fValueA As New DataColumn("AccruedValuation", GetType(Integer))
        Dim fNameA As New DataColumn("FlagName", GetType(String))
        dtAccruedValuation.Columns.Add(fValueA)
        dtAccruedValuation.Columns.Add(fNameA)

        ' Upper bound 1 gives two entries, valuation values 0 and 1.
        Dim drAccrued(1) As DataRow
        For i = 0 To drAccrued.Length - 1
            drAccrued(i) = dtAccruedValuation.NewRow()
            drAccrued(i)("AccruedValuation") = i
        Next

        drAccrued(0)("FlagName") = StrCmdCshValuation0
        drAccrued(1)("FlagName") = StrCmdCshValuation1

        dtAccruedValuation.Rows.Add(drAccrued(0))
        dtAccruedValuation.Rows.Add(drAccrued(1))

        riAccruedValuation.DataSource = dtAccruedValuation
        riAccruedValuation.DisplayMember = "FlagName"
        riAccruedValuation.ValueMember = "AccruedValuation"
        riAccruedValuation.PopupWidth = 250
        gcDetail.RepositoryItems.Add(riAccruedValuation)

    End Sub

    ''' <summary>
    ''' Runs for every cell. Only the five listed fields get a lookup editor; all other columns keep
    ''' their default editor.
    ''' </summary>
    Private Sub GridView2_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView2.CustomRowCellEdit

        If e.Column.FieldName = "qCshType" Then
            e.RepositoryItem = cmbCashType
        End If

        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = cmbCPCode
        End If

        If e.Column.FieldName = "SourceBankAccNo" Then
            e.RepositoryItem = cmbBankAcc
        End If

        If e.Column.FieldName = "RolloverFlag" Then
            e.RepositoryItem = riRoll
        End If

        If e.Column.FieldName = "FoCshAccruedValuation" Then
            e.RepositoryItem = riAccruedValuation
        End If

    End Sub
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.DoubleClick

        ' Only acts after an upload left breaching rows. It constructs FrmCashBreachManagement
        ' with the current BreachDT.
        If BreachDT.Rows.Count > 0 And breachMode = True Then
            Dim frm As New FrmCashBreachManagement(BreachDT, True)
        End If

    End Sub

    ''' <summary>
    ''' Each time the bank-account editor opens, its list is limited to accounts whose PaymentEntity
    ''' equals the row's CustodianCode. Only the active editor instance is changed, not the shared
    ''' cmbBankAcc.
    ''' </summary>
    Private Sub GridView2_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.ShownEditor
        Dim view As GridView = CType(sender, GridView)
        If view.FocusedColumn.FieldName = "SourceBankAccNo" Then
            Dim editor As LookUpEdit = CType(view.ActiveEditor, LookUpEdit)
            Dim strPmtEntity As String = CType(view.GetRowCellValue(view.FocusedRowHandle, "CustodianCode"), String)
            ' Single quotes are doubled so that a code containing a quote still forms a valid SQL
            ' string literal.
            editor.Properties.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" + Replace(strPmtEntity, "'", "''") + "' ")
        End If
    End Sub


#End Region
#Region "UDF Upload "

    ''' <summary>
    ''' Rebuilt on every upload. BreachDT stays filled afterwards so double-click and the next
    ''' upload's ManageApproved can read it.
    ''' </summary>
    Private PlacementDT As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
    Private DTTran As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
    Private BreachDT As New RS_RadarCash.DsProCshFo.BreachDTDataTable
    Public strMsgGlobalLimitBreach As String = ""
    Public strMsgHdrGlobalLimitBreach As String = ""
    Public strInvalidStockCode As String = ""
    Public strMsgCashBreach As String = "Breach(s) Occured! Please Adjust Placement(s) Or Approve To Proceed"
    Public strMsgHdrCashBreach As String = "Cash Limit Breach"
    Public strMsgTotal As String = ""
    Public strMsgEditedSuccessful As String = ""
    Public strMsgBreachRecordAdded As String = ""
    Public strDeleteConfirmation As String = ""
    Public strMsgDeletePlacementByPaymentEntity As String = ""
    Dim strMsgDeleteSuccessful As String = ""
    Public StrCmdCshValuation0 As String = ""
    Public StrCmdCshValuation1 As String = ""
    Public strCashRollOrNewPlacementFlag0 As String = ""
    Public strCashRollOrNewPlacementFlag1 As String = ""
    Public strCashRollOrNewPlacementFlag2 As String = ""


#Region "Global Limit Breach"
    ''' <summary>
    ''' Order of steps: optional issuer-group share check, copy approvals from the previous attempt,
    ''' rebuild PlacementDT and BreachDT from the selected rows, then the cash-limit check. The
    ''' check either saves or marks breaches.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try

            If GLimit <> 100 Then
                Dim dtGlobal As New DataTable
                dtGlobal = GlobalLimit()
                ' GlobalLimit returns shares as fractions. Example: a group share of 0.35 becomes
                ' 35, which breaches a GLimit of 30; the upload then stops and nothing is saved.
                If GLimit <> 100 And dtGlobal.Compute("MAX(GlobalLimit)", "") * 100 > GLimit Then
                    MsgBox(strMsgGlobalLimitBreach, MsgBoxStyle.OkOnly, strMsgHdrGlobalLimitBreach)
                    Dim frm1 As New CashGlobalLimit(GlobalLimit(), GLimit)
                    Exit Sub
                End If

            End If
            ' Must run before BreachDT is cleared below, otherwise approvals recorded against the
            ' previous attempt would be lost.
            If breachMode = True Then
                ManageApproved()
            End If
            PlacementDT.Rows.Clear()
            BreachDT.Rows.Clear()
            DTTran.Rows.Clear()

#End Region
#Region "Insert Cash Placement"

            'Insert Cash Limit

            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows

                ' Rows are taken only when Selection is True. Selection is set to False on load,
                ' so every loaded row has a value.
                If row.Item("Selection") = True Then
                    With row
                        Dim exchangeRate As Double = 0
                        Dim strTrnCode As String = "RP"
                        Dim strCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(.qCPCode).Item(0).CshCP
                        ' The stock code is rebuilt here in the same "type*currency*counterparty"
                        ' form as in GridView2_CellValueChanged, not read from the qStockCode
                        ' column.
                        Dim fundCode As String = .qCshType + "*" + FendarenServices.UtilityService.GetGlobalCurrency + "*" + strCshCP

                        ' The transaction code is "FP" when the cash type starts with "F",
                        ' otherwise "RP".
                        If Strings.Left(.qCshType, 1) = "F" Then
                            strTrnCode = "FP"
                        Else
                            strTrnCode = "RP"
                        End If

                        ' If any selected row's stock code is not in the security table, the
                        ' message shows and the whole upload stops before saving. Rows already
                        ' copied stay in PlacementDT until the next upload clears it.
                        If FendarenServices.UtilityService.CheckRecExist("qStockCode", fundCode, "aaAAASecuritySdf", "") = True Then

                            Dim src As Integer = 0

                            ' The fund's FXSource picks the rate source. The rate converts the
                            ' fund currency to the stock's currency at the trade date.
                            src = CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", .qFundCode, ""))

                            exchangeRate = FendarenServices.UtilityService.GetExchangeRate(.TradeDate, FendarenServices.UtilityService.GetFundCurrency(.qFundCode), FendarenServices.UtilityService.GetStockCurrency(fundCode), 1, "F", 3, "", "", src)

                            Dim newCshRow As RS_RadarCash.DsProCshFo.FoCshPositionTrnRow
                            Dim breachRow As RS_RadarCash.DsProCshFo.BreachDTRow

                            newCshRow = PlacementDT.NewFoCshPositionTrnRow
                            newCshRow = PlacementDT.NewFoCshPositionTrnRow
                            ' qCshTrnID is copied from the loaded row, and ManageBreach and
                            ' ManageApproved use this ID to link breach results back to grid rows.
                            newCshRow.qCshTrnID = .qCshTrnID
                            newCshRow.qFundCode = .qFundCode
                            newCshRow.qStockCode = fundCode
                            newCshRow.qCPCode = .qCPCode
                            newCshRow.qCshType = .qCshType
                            newCshRow.qOrderBreachID = "N/A"
                            newCshRow.qTranMethod = .qTranMethod
                            newCshRow.qTrnCode = strTrnCode
                            ' Undoes the ×100 display scaling applied in GridBinding.
                            newCshRow.Rate = .Rate / 100
                            newCshRow.MaturityPrinciple = .MaturityPrinciple
                            newCshRow.FaceValue = .FaceValue
                            newCshRow.Cost = .FaceValue
                            ' Cash leaving the fund is stored as negative: FaceValue 1,000 gives
                            ' Proceed and LiquidityProceed of -1,000.
                            newCshRow.Proceed = .FaceValue * -1
                            newCshRow.LiquidityProceed = .FaceValue * -1
                            newCshRow.MaturityDate = .MaturityDate
                            ' Pay, value and trade dates all use the row's trade date.
                            newCshRow.PayDate = .TradeDate
                            newCshRow.InterestRM = .InterestRM
                            newCshRow.ValueDate = .TradeDate
                            newCshRow.TradeDate = .TradeDate
                            newCshRow.Uploaded = .Uploaded
                            newCshRow.SourceBankAccNo = .SourceBankAccNo
                            newCshRow.SettleGroup = .SettleGroup
                            newCshRow.SettCurrency = FendarenServices.UtilityService.GetGlobalCurrency
                            newCshRow.RolloverFlag = .RolloverFlag
                            newCshRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                            newCshRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                            newCshRow.FIDealer = .FIDealer
                            newCshRow.Tenor = .Tenor
                            newCshRow.ExchgRateSF = exchangeRate
                            newCshRow.CustodianCode = .CustodianCode
                            newCshRow.CustodianFee = .CustodianFee
                            newCshRow.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                            newCshRow.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                            newCshRow.ErrDesc = ""
                            newCshRow.Remarks = .Remarks
                            newCshRow.OmgeoFlag = "MF"
                            newCshRow.FoCshAccruedValuation = .FoCshAccruedValuation
                            PlacementDT.AddFoCshPositionTrnRow(newCshRow)

                            ' One breach-check row per placement, compared against limits by fund
                            ' and stock code. Total is the placement amount.
                            breachRow = BreachDT.NewRow

                            breachRow.qFundCode = newCshRow.qFundCode
                            breachRow.qStockCode = newCshRow.qStockCode
                            breachRow.Total = newCshRow.FaceValue
                            ' AvailableLimit 0, LimitType "" and Updated False mark the row as not
                            ' yet matched; CashLimit relies on this starting state.
                            breachRow.AvailableLimit = 0
                            breachRow.qEventTrxID = .qCshTrnID
                            ' Approval and notes carried from the grid let an approval from an
                            ' earlier attempt suppress the same breach now.
                            breachRow.Approved = row.Item("Approved")
                            breachRow.Notes = row.Item("Notes")
                            breachRow.LimitType = ""
                            breachRow.Updated = False
                            breachRow.Breach = False

                            BreachDT.Rows.Add(breachRow)
                        Else
                            MsgBox(strInvalidStockCode + fundCode)
                            Exit Sub
                        End If

                    End With

                End If

            Next

#End Region

            ' True means no unapproved breach, so the save goes ahead. Otherwise the breaching
            ' rows are flagged in the grid and nothing is saved.
            If CashLimit() = True Then

                EditPlacement()

            Else

                MsgBox(strMsgCashBreach, MsgBoxStyle.Information, strMsgHdrCashBreach)

                ManageBreach()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

#Region "Cash Breach"
    Private breachMode As Boolean = False
    ''' <summary>
    ''' Fills limit data into BreachDT from the cash limit engine, marks breaches and sets
    ''' breachMode. It returns True only when no row breaches. The local dt here holds the engine
    ''' result and hides the class field of the same name inside this function.
    ''' </summary>
    Private Function CashLimit() As Boolean

        Dim dt As DataTable
        breachMode = False

        If BreachDT.Rows.Count > 0 Then
            dt = New DataTable
            dt = FendarenServices.RadarCashService.GetCashLimitEngine(BreachDT, True)

            If dt.Rows.Count > 0 Then

                For I = 0 To BreachDT.Rows.Count - 1

                    For j = 0 To dt.Rows.Count - 1

                        ' Engine rows are matched on fund and stock code and must have a numeric
                        ' AvailableLimit. Because VB And does not short-circuit, all three
                        ' comparisons are always evaluated.
                        If IsNumeric(dt(j)("AvailableLimit")) And dt(j)("qFundCode") = BreachDT(I).qFundCode And dt(j)("qStockCode") = BreachDT(I).qStockCode Then
                            ' The first match sets the limit and marks the row Updated; later
                            ' matches replace it only when lower, so the tightest limit wins.
                            ' Example: limits 500 then 300 leave 300.
                            If BreachDT(I).LimitType = "" Then
                                BreachDT(I).AvailableLimit = dt(j)("AvailableLimit")
                                BreachDT(I).LimitType = dt(j)("LimitType")
                                BreachDT(I).Updated = True
                            ElseIf BreachDT(I).AvailableLimit > dt(j)("AvailableLimit") Then
                                BreachDT(I).AvailableLimit = dt(j)("AvailableLimit")
                                BreachDT(I).LimitType = dt(j)("LimitType")
                            End If
                        End If

                    Next
                Next

            End If


            For Each row As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT
                ' Example: Total 600 against limit 300, not approved and matched, is a breach. A
                ' row with no matching limit (Updated False) never breaches.
                If row.Total > row.AvailableLimit And row.Approved = False And row.Updated = True Then
                    breachMode = True
                    row.Breach = True
                Else
                    ' Every row that does not breach is marked approved. EditPlacement still only
                    ' logs rows that are over their limit, so these rows create no breach records.
                    row.Approved = True
                    row.Breach = False
                End If
            Next
        End If
        If breachMode = True Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

    ''' <summary>
    ''' Saves PlacementDT, then logs each approved over-limit placement as a breach approval record
    ''' and sends a notification. Finally it reloads the grid, which discards the user's edits and
    ''' the derived columns.
    ''' </summary>
    Private Sub EditPlacement()
        If PlacementDT.Rows.Count > 0 Then

            ' DTTran is cleared at the start of each upload and filled only inside this success
            ' branch, so breach records are written only when the save succeeded.
            If FendarenServices.RadarCashService.EditPlacementOmnibus(PlacementDT) Then

                MsgBox(strMsgTotal & PlacementDT.Rows.Count & strMsgEditedSuccessful)
                UpdateCashAvailable()
                If BreachDT.Rows.Count > 0 Then

                    For Each row As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT
                        ' Only rows that were over their limit, approved, and matched to a limit
                        ' are recorded. Each one gets a new "BRT" run number.
                        If row.Total > row.AvailableLimit And row.Approved = True And row.Updated = True Then

                            Dim tranid As String = FendarenServices.UtilityService.GetFendarenRunNo("BRT")

                            DTTran.Add_FoAAABreachAprTrnRow(FendarenServices.UtilityService.GetBoBizDate(0, 0), tranid, row.qFundCode, row.qStockCode, "CSH", "ALO", 1, 1, row.Total, "A", row.Notes, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow(), SecurityManager.CurrentUser.U_ID)

                            ModClientUtility.SendBreachRequestNotification(tranid, "CSH", row.qFundCode, row.qStockCode)
                        End If
                    Next

                End If

            End If

            If DTTran.Rows.Count > 0 Then

                FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTTran)
                MsgBox(strMsgTotal & DTTran.Rows.Count & strMsgBreachRecordAdded)
            End If

            ' Clears breach mode after a save attempt; GridBinding then resets the grid flags.
            breachMode = False
            GridBinding()

        Else

            MessageBox.Show(MYLanguage.Str_NoRowSelected, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Copies breach results onto the grid rows by matching qCshTrnID with qEventTrxID. This sets
    ''' flags to True only; each GridBinding resets them.
    ''' </summary>
    Private Sub ManageBreach()
        For Each row As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT
            For Each cshRow As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If cshRow.qCshTrnID = row.qEventTrxID And row.Breach = True Then
                    cshRow.Item("Breach") = True
                End If
            Next
        Next
        gcDetail.RefreshDataSource()
    End Sub

    Private Sub ManageApproved()
        For Each row As RS_RadarCash.DsProCshFo.BreachDTRow In BreachDT
            For Each cshRow As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If cshRow.qCshTrnID = row.qEventTrxID And row.Approved = True And row.Total > row.AvailableLimit And row.Updated = True Then
                    cshRow.Item("Approved") = True
                    cshRow.Item("Notes") = row.Notes
                End If
            Next
        Next
        gcDetail.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Re-queries cash for dtBizDate and updates only CashAvailable. EditPlacement calls
    ''' GridBinding right afterwards, which recomputes all derived columns.
    ''' </summary>
    Private Sub UpdateCashAvailable()
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 0, dtBizDate, FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
        For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
            row.Item("CashAvailable") = dtCsh.Select("qFundCode='" & row.qFundCode & "'")(0).Item("CashAvailable")
        Next
        gcDetail.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Returns each issuer group's share of total deposits, with the grid's edits applied. SUM over
    ''' no rows gives DBNull, which IIf turns into 0. Example: holdings 1,000 and one edited row
    ''' going from 200 to 300 give GrandTotal 1,100. A group holding 400 plus that row gives 500, a
    ''' share of about 0.4545, which upload compares as 45.45.
    ''' </summary>
    Private Function GlobalLimit() As DataTable
        Dim dtGlobal As New RS_RadarCash.DsProCshBo.sp_GenGlobalLimitDataTable
        dtGlobal = FendarenServices.RadarCashService.GetGlobalLimit(FendarenServices.UtilityService.GetBoBizDate(0, 0))
        Dim GrandTotal As Double = (dtGlobal.Compute("SUM(TotalHoldingMVFC)", "") + IIf(IsDBNull(dt.Compute("SUM(FaceValue)", "")), 0.0, dt.Compute("SUM(FaceValue)", "")) - IIf(IsDBNull(dt.Compute("SUM(OldFaceValue)", "")), 0.0, dt.Compute("SUM(OldFaceValue)", "")))
        Dim dt_Group As New DataTable
        Dim col1 As DataColumn = New DataColumn("qIssuerGrpCode", GetType(System.String))
        dt_Group.Columns.Add(col1)
        dt_Group.Columns.Add(New DataColumn("TotalDeposit", GetType(System.Double)))
        dt_Group.Columns.Add(New DataColumn("GlobalLimit", GetType(System.Decimal)))


        ' Primary-key constraint on the group code, so Rows.Contains can find a group and a
        ' duplicate code is rejected.
        dt_Group.Constraints.Add("key", col1, True)
        For Each row As RS_RadarCash.DsProCshBo.sp_GenGlobalLimitRow In dtGlobal
            Dim dr As DataRow = dt_Group.NewRow
            dr.Item("qIssuerGrpCode") = row.qIssuerGrpCode
            dr.Item("TotalDeposit") = dtGlobal.Compute("SUM(TotalHoldingMVFC)", "qIssuerGrpCode='" & row.qIssuerGrpCode & "'") + IIf(IsDBNull(dt.Compute("SUM(FaceValue)", "qIssuerGrpCode='" & row.qIssuerGrpCode & "'")), 0.0, dt.Compute("SUM(FaceValue)", "qIssuerGrpCode='" & row.qIssuerGrpCode & "'")) - IIf(IsDBNull(dt.Compute("SUM(OldFaceValue)", "qIssuerGrpCode='" & row.qIssuerGrpCode & "'")), 0.0, dt.Compute("SUM(OldFaceValue)", "qIssuerGrpCode='" & row.qIssuerGrpCode & "'"))

            dr.Item("GlobalLimit") = dr.Item("TotalDeposit") / GrandTotal
            dt_Group.Rows.Add(dr)
        Next

        ' Adds groups that appear only in the grid. Their deposit is the grid FaceValue total,
        ' without subtracting OldFaceValue.
        For Each Trow As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
            If dt_Group.Rows.Contains(Trow.Item("qIssuerGrpCode")) = False Then
                Dim dr As DataRow = dt_Group.NewRow
                dr.Item("qIssuerGrpCode") = Trow.Item("qIssuerGrpCode")
                dr.Item("TotalDeposit") = dt.Compute("SUM(FaceValue)", "qIssuerGrpCode='" + Trow.Item("qIssuerGrpCode") + "'")
                dr.Item("GlobalLimit") = dr.Item("TotalDeposit") / GrandTotal
                dt_Group.Rows.Add(dr)
            End If
        Next
        Return dt_Group
    End Function

    Private Sub btnGlobalLimit_Click(sender As Object, e As EventArgs) Handles btnGlobalLimit.Click
        ' Does nothing until a load has produced rows. Otherwise it constructs CashGlobalLimit
        ' with fresh shares and GLimit.
        If dt.Rows.Count > 0 Then

            Dim frm As New CashGlobalLimit(GlobalLimit(), GLimit)
        End If
    End Sub


    ''' <summary>
    ''' After confirmation, each selected row is cancelled by its qCshTrnID through a separate
    ''' service call that records the current user and time. Because selection spreads by settlement
    ''' group, checking one row cancels the whole group.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim intCount As Integer = 0
        Dim blnDelete As Boolean
        If MsgBox(strMsgDeletePlacementByPaymentEntity, MsgBoxStyle.YesNo, strDeleteConfirmation) = MsgBoxResult.Yes Then
            blnDelete = False
            For Each row As RS_CashService.DsProCshFo.FoCshPositionTrnRow In dt.Rows
                If CBool(row.Item("Selection")) = True Then
                    intCount += 1
                    blnDelete = True
                    FendarenServices.CashService.CancelTradeFoCshPositionTrnByID(row.qCshTrnID, SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow())
                End If
            Next

            ' The grid is reloaded only when at least one row was cancelled; with no selection the
            ' no-data message shows instead.
            If blnDelete Then
                MsgBox(strMsgTotal + CStr(intCount) + strMsgDeleteSuccessful)
                GridBinding()
            Else
                MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#End Region


End Class
