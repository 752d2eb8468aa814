''' <summary>
''' Books or amends a securities borrowing/lending deal, entered in a WinForms dialog. Opening a
''' stored deal reverses it, books the new one and then rolls positions. Three lookup combos load
''' their lists on demand from the ellipsis button or from typed text. Changing the fund, stock,
''' counterparty, trade date or transaction type recomputes two lending caps, a fund/stock unit
''' limit and a dealer limit. Those cached caps are checked when units are entered, so they only
''' protect the lend-out direction. Set_ParcelID must be called before the form loads if an existing
''' deal is to be edited.
''' </summary>
Public Class FormSBLTransaction
    ''' <summary>
    ''' Captured once when the form is constructed, so it stays fixed for the form's lifetime; save
    ''' fetches its own fresh copy.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Cached lending caps from GetSBLUnitLimit. They start at 0 and keep their last values
    ''' whenever the recompute conditions are not met.
    ''' </summary>
    Dim dUnitMax As Double
    Dim dDLMax As Double
    ''' <summary>
    ''' Event ID of the deal being edited; empty means a new deal, which switches both Load and save
    ''' onto their create-only paths.
    ''' </summary>
    Dim m_sID As String = ""
    ''' <summary>
    ''' Absolute units of the deal being edited, added back to the unit cap because that deal is
    ''' reversed before the replacement is booked.
    ''' </summary>
    Dim m_dOrderLimit As Double = 0
    ''' <summary>
    ''' Only effective if called before Load runs, since Load and save both branch on m_sID.
    ''' </summary>
    Public Sub Set_ParcelID(ByVal v_sID As String)
        m_sID = v_sID
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Handlers are attached in code for the three lookups; ButtonPressed is reached through
        ' the ButtonEdit cast because the lookup editor derives from it.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler DirectCast(cmbFundCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler DirectCast(cmbCP, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler DirectCast(cmbStockCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Must follow InitializeComponent, because it writes into controls that only exist after
        ' designer setup.
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_NewTransaction
        LblTitle.Text = MYLanguage.Hdr_NewSecuritiesBorrowingLendingTrn
        grpSecLending.Text = MYLanguage.Str_PleaseChoose
        grpLendingDetails.Text = MYLanguage.Hdr_SecuritiesBorrowingLendingTransactionDetail
        lblTranType.Text = MYLanguage.Lbl_TransactionType
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        lblUnit.Text = MYLanguage.Lbl_Units
        btnSave.Text = MYLanguage.Btn_Save
        lblTradeDate.Text = MYLanguage.Lbl_StartDate
        lblSettleDate.Text = MYLanguage.Lbl_SettleDate
        lblMaturityDate.Text = MYLanguage.Lbl_EndDate
        lblLA.Text = MYLanguage.Lbl_LendingAgency
        lblLendingRate.Text = MYLanguage.Lbl_LendingFeeRate
        BtnIncreaseLimit.Text = MYLanguage.Btn_IncreaseLimit
        Me.cmbTranType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionType)
        Me.cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        Me.txtUnit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Units, MYLanguage.Stc_Units)
        Me.dtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        Me.dtMaturityDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        Me.cmbCP.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        Me.txtLendingFeeRate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_LendingFeeRate, MYLanguage.Stc_LendingFeeRate)
        Me.btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Me.cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
        Me.BtnIncreaseLimit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_IncreaseLimit, MYLanguage.Stc_IncreaseDealerLimit)
    End Sub
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a reload; other button kinds fall through
            ' untouched.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' No key is passed here, so the list is loaded with v_skey left as Nothing.
                LoadCmbCtrl(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown; the bare Throw
            ' keeps the original stack trace. Every handler below follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The calls on sender are late-bound. In VB, comparing a string with Nothing treats
            ' Nothing as "", so empty text also skips the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            ' Dispatches on the control's name to pick the list source; a control not listed here
            ' is left unchanged.
            Select Case v_ObjCtrl.Name
                Case cmbFundCode.Name
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case cmbStockCode.Name
                    ModClientUtility.QuickCMBLoad("SBLAPPROVEDLIST", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case cmbCP.Name
                    ModClientUtility.QuickCMBLoad("CP_CLA", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    Private Sub FormSecLendingTrn_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            dtTradeDate.DateTime = dtBizDate
            ' Settlement defaults to the result of GetWorkDay on the business date with offset 3
            ' and calendar code "MY".
            dtSettleDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtBizDate, 3, "MY").ToShortDateString
            dtMaturityDate.DateTime = dtBizDate
            ' If this changes the check state, ChkEndDate_CheckStateChanged fires and replaces the
            ' maturity date set just above with the far date.
            ChkEndDate.CheckState = CheckState.Checked
            txtUnit.Text = 0
            txtLendingFeeRate.Text = 0
            If m_sID.Length > 0 Then
                Dim dtTran As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                ' Only the first returned row is used to prefill the form.
                dtTran = FendarenServiceRef.FendarenServices.TransactionService.GetTranByEventID(m_sID)
                If dtTran.Rows.Count > 0 Then
                    ' Code "ZO" maps to index 0, the lend-out type whose units save negates; any
                    ' other code maps to index 1.
                    If dtTran.Item(0).qTrnCode = "ZO" Then
                        cmbTranType.SelectedIndex = 0
                    Else
                        cmbTranType.SelectedIndex = 1
                    End If
                    cmbFundCode.SetMyValue(dtTran.Item(0).qFundCode)
                    cmbStockCode.SetMyValue(dtTran.Item(0).qStockCode)
                    ' Units are stored signed, negative for ZO, so the absolute value is shown;
                    ' for example −2,000 displays as 2,000.
                    txtUnit.EditValue = Math.Abs(dtTran.Item(0).UnitFaceValue)
                    m_dOrderLimit = Math.Abs(dtTran.Item(0).UnitFaceValue)
                    dtTradeDate.DateTime = dtTran.Item(0).TradeDate
                    dtSettleDate.DateTime = dtTran.Item(0).PayDate
                    dtMaturityDate.DateTime = dtTran.Item(0).MaturityDate
                    cmbCP.SetMyValue(dtTran.Item(0).qCPCode)
                    txtLendingFeeRate.EditValue = dtTran.Item(0).TranYTM
                    ' Setting the controls above already fires some recompute handlers, e.g. the
                    ' type change, before m_dOrderLimit is set. This final call makes the cap
                    ' include the edited deal's units.
                    GetSBLUnitLimit()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub txtUnit_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged
        Try
            If txtUnit.Text.Length > 0 Then
                ' Reformats to two decimals with grouping and no leading zero, e.g. "1234.5"
                ' becomes "1,234.50" and "0.5" becomes ".50".
                txtUnit.Text = FormatNumber(txtUnit.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The reversal, the deal and the roll share one scope. Complete is reached when no
        ' exception occurs and the deal is not rejected, including when the user declines to save.
        Dim transScope As New Transactions.TransactionScope
        Using transScope
            Try

                If dvpSave.Validate() Then
                    If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Stt_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' This local hides the field. For an edit it is replaced with the stored
                        ' deal's accounting date, which then bounds the roll date below.
                        Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        Dim dtSTran As FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                        If m_sID.Length > 0 Then
                            dtSTran = New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                            dtSTran = FendarenServiceRef.FendarenServices.TransactionService.GetTranByEventID(m_sID)
                            If dtSTran.Rows.Count > 0 Then
                                dtBizDate = dtSTran.Item(0).AccDate
                                ' The old deal is reversed first, using its own accounting and
                                ' trade dates, so the replacement is booked against positions
                                ' without it.
                                FendarenServiceRef.FendarenServices.RadarPortFolioService.TranReverse(m_sID, dtSTran.Item(0).AccDate, dtSTran.Item(0).TradeDate)
                            End If
                        End If
                        Dim TranType As String = ""
                        ' Implicit conversion parses the grouped text back, e.g. "1,234.50"
                        ' becomes 1234.5.
                        Dim UnitFaceValue As Double = txtUnit.Text
                        Dim sMsg As String = ""
                        If cmbTranType.SelectedIndex = 0 Then
                            TranType = "ZO"
                            ' Lending is booked as a negative quantity, so 1234.5 units become
                            ' −1234.5.
                            UnitFaceValue = -1 * UnitFaceValue
                        Else
                            TranType = "ZI"
                        End If

                        ' A False return shows the failure message and leaves the form open for
                        ' correction.
                        If FendarenServiceRef.FendarenServices.TransactionService.SBLDeal("", cmbFundCode.Text, cmbStockCode.Text, TranType, dtTradeDate.DateTime.Date, dtMaturityDate.DateTime.Date, UnitFaceValue, cmbCP.Text, txtLendingFeeRate.Text, "", dtSettleDate.DateTime.Date) Then
                            If m_sID.Length > 0 Then
                                ' The roll starts from the earlier of the new trade date and the
                                ' old deal's accounting date. For example, a trade date of the 3rd
                                ' against an accounting date of the 5th rolls from the 3rd, so
                                ' back-dated amendments are reprocessed. Only edits roll.
                                If dtTradeDate.DateTime.Date < dtBizDate Then
                                    FendarenServiceRef.FendarenServices.ProcessingService.RollSBL(dtTradeDate.DateTime.Date, "%%", "%%", False, "")
                                Else
                                    FendarenServiceRef.FendarenServices.ProcessingService.RollSBL(dtBizDate, "%%", "%%", False, "")
                                End If
                            End If
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        Else
                            MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Try
                        End If

                    End If
                End If
                transScope.Complete()
            Catch ex As Exception
                ' Disposing without Complete rolls back the reversal and the deal before the
                ' policy decides on rethrowing.
                transScope.Dispose()
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
            End Try
        End Using
    End Sub


    Private Sub cmbFundCode_Validated(sender As Object, e As EventArgs) Handles cmbFundCode.Validated
        Try
            ' Validated fires when focus leaves the lookup, so the caps refresh after a fund is
            ' committed rather than on each keystroke.
            GetSBLUnitLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub cmbStockCode_Validated(sender As Object, e As EventArgs) Handles cmbStockCode.Validated
        Try
            GetSBLUnitLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub txtUnit_Validated(sender As Object, e As EventArgs) Handles txtUnit.Validated
        Try
            ' Only lending (index 0) with positive units is checked; borrowing is never capped
            ' here.
            If cmbTranType.SelectedIndex = 0 Then
                If txtUnit.Text.Length > 0 Then
                    If txtUnit.EditValue > 0 Then
                        ' Exceeding either cap clears the units. For example, with a unit cap of
                        ' 1,000, a dealer cap of 5,000 and 1,500 entered, the entry resets to 0.
                        If (CDbl(txtUnit.Text) > dUnitMax) Or (CDbl(txtUnit.Text) > dDLMax) Then
                            MessageBox.Show("Cannot lend out more than limit set by compliance.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtUnit.EditValue = 0
                            txtUnit.Text = 0
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub

    Private Sub cmbCP_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCP.EditValueChanged
        Try
            ' Counterparty feeds the dealer-limit lookup, so it recomputes on every value change.
            GetSBLUnitLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If
        End Try
    End Sub
    Private Sub GetSBLUnitLimit()
        Try
            ' Runs only when fund, stock and counterparty are filled and the type is lending;
            ' otherwise the labels and cached caps are left as they were.
            If (cmbFundCode.Text.Length > 0) And (cmbStockCode.Text.Length > 0) And (cmbTranType.SelectedIndex = 0) And cmbCP.Text.Length > 0 Then
                dUnitMax = FendarenServiceRef.FendarenServices.LimitEngineService.GetSBLUnitLimitByFundStock(cmbFundCode.Text.ToString, cmbStockCode.Text.ToString)
                ' The dealer cap depends on the trade date, the current user, the stock and the
                ' counterparty, which is why trade-date and counterparty changes also call this
                ' method.
                dDLMax = FendarenServiceRef.FendarenServices.LimitEngineService.GetDealerLimit_SBL(dtTradeDate.DateTime.Date, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, cmbStockCode.Text, cmbCP.Text)
                ' For example, a fund/stock cap of 5,000 while editing a 2,000-unit deal gives
                ' 7,000 of headroom.
                dUnitMax += m_dOrderLimit
                ' A positive cap shows green; zero or negative headroom shows crimson.
                If dUnitMax > 0 Then
                    lblUnitMaximum.ForeColor = Color.Green
                Else
                    lblUnitMaximum.ForeColor = Color.Crimson
                End If
                lblUnitMaximum.Text = FormatNumber(dUnitMax, 2, TriState.False, TriState.UseDefault, TriState.True) & " Unit(s)"
                If dDLMax > 0 Then
                    LblDLMaximum.ForeColor = Color.Green
                Else
                    LblDLMaximum.ForeColor = Color.Crimson
                End If
                ' An exact match on this value shows "-" instead of a number; any other value is
                ' formatted like the unit cap.
                If dDLMax = 1000000000000 Then
                    LblDLMaximum.Text = "-"
                Else
                    LblDLMaximum.Text = FormatNumber(dDLMax, 2, TriState.False, TriState.UseDefault, TriState.True) & " Unit(s)"
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If

        End Try
    End Sub

    Private Sub cmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTranType.SelectedIndexChanged
        Try
            ' Switching to borrowing does not clear the caps or labels; it only stops them being
            ' recomputed.
            GetSBLUnitLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If

        End Try
    End Sub

    Private Sub ChkEndDate_CheckStateChanged(sender As Object, e As EventArgs) Handles ChkEndDate.CheckStateChanged
        Try
            ' Checked pushes maturity to the far date "1/1/3000"; unchecked resets it to a freshly
            ' fetched business date, not the trade date.
            If ChkEndDate.CheckState = CheckState.Checked Then
                dtMaturityDate.DateTime = "1/1/3000"
            Else
                dtMaturityDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If

        End Try
    End Sub

    Private Sub dtTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtTradeDate.EditValueChanged
        Try
            ' The dealer cap is date-dependent, so a new trade date requires a fresh lookup.
            GetSBLUnitLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If

        End Try
    End Sub

    Private Sub BtnIncreaseLimit_Click(sender As Object, e As EventArgs) Handles BtnIncreaseLimit.Click
        Try
            Dim fm As New FormLimitAdditionalLimitRequest
            ' Opens a limit request for the current user under type "SBL". The caps are not
            ' re-read after the dialog closes, so the labels change only on the next field change.
            fm.Set_Para(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "SBL")
            fm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then : Throw : End If

        End Try
    End Sub

    Private Sub btnSave_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click

    End Sub
End Class
