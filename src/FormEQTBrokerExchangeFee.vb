' Edits the set of fee codes (stamp duty, clearing fee, soft commission, VATF, sales tax,
' transaction levy and levy applies-to) stored for one broker and exchange pair. A caller passes
' the codes through SetCPCode and SetExchangeCode before the form loads. When both are non-empty,
' Load fills the editors from the stored row and locks the key controls. All eight lookup combos
' share two handlers, which route through LoadCMB to fill the list. Save writes a single broker
' row, or, with the all-brokers box checked, replaces every row for the exchange inside a
' TransactionScope.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef
Imports System.Transactions
Public Class FormEQTBrokerExchangeFee
    ''' <summary>
    ''' Broker code from SetCPCode. It stays empty unless set, and an empty value makes Load skip
    ''' the fetch.
    ''' </summary>
    Dim m_sCPCode As String = ""
    Dim m_sExchangeCode As String = ""
    ''' <summary>
    ''' Holds the row read in Load. BtnSave_Click declares its own local DT that shadows this field,
    ''' so saving never reads what Load stored here.
    ''' </summary>
    Dim DT As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable

    Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Every combo shares one handler. LoadCMB tells them apart by control name, so renaming a
        ' control stops its list from loading.
        AddHandler CmbBroker.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbExchange.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbStampDuty.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbClearingFee.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbSalesTax.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbTransactionLevy.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbVATF.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbSoftComm.ButtonPressed, AddressOf ComboControl_ButtonPressed

        ' ProcessNewValue is raised when the user types text that is not in the list. The handler
        ' reloads the list using that text as the key.
        AddHandler CmbBroker.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbExchange.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbStampDuty.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbClearingFee.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbSalesTax.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbTransactionLevy.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbVATF.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbSoftComm.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_EquityBrokerExchangeFee
        LblTitle.Text = MYLanguage.Str_EquityBrokerExchangeFee
        GrpEQTBrokerExchangeFee.Text = MYLanguage.Str_EquityBrokerExchangeFee
        LblExchange.Text = MYLanguage.Lbl_Exchange
        LblBroker.Text = MYLanguage.Lbl_Broker
        LblStampDuty.Text = MYLanguage.Lbl_StampDuty
        LblClearingFee.Text = MYLanguage.Lbl_ClearingFee
        LblVATF.Text = MYLanguage.Lbl_VATF
        LblSalesTax.Text = MYLanguage.Lbl_SalesTax
        LblTransactionLevy.Text = MYLanguage.Lbl_TransactionLevy
        LblTLAppliesTo.Text = MYLanguage.Lbl_TransactionLevyAppliesTo
        LblSoftComm.Text = MYLanguage.Lbl_SoftComm
        BtnSave.Text = MYLanguage.Btn_Save
        ChkAllBroker.Text = MYLanguage.Str_ApplyToAllBroker

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbBroker.SuperTip = GetSuperTips(MYLanguage.Stt_Broker, MYLanguage.Stc_Broker)
        CmbExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        CmbStampDuty.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        CmbClearingFee.SuperTip = GetSuperTips(MYLanguage.Stt_ClearingFee, MYLanguage.Stc_ClearingFee)
        CmbVATF.SuperTip = GetSuperTips(MYLanguage.Stt_VATF, MYLanguage.Stc_VATF)
        CmbSalesTax.SuperTip = GetSuperTips(MYLanguage.Stt_SalesTax, MYLanguage.Stc_SalesTax)
        CmbTransactionLevy.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionLevy, MYLanguage.Stc_TransactionLevy)
        CmbSoftComm.SuperTip = GetSuperTips(MYLanguage.Stt_SoftComm, MYLanguage.Stc_SoftComm)
    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load. Other button kinds do nothing in this
            ' handler.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                ' sender is typed Object, so ShowPopup and Name are late-bound calls resolved at
                ' run time.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB compares a string to Nothing as if it were empty text, so an empty box skips the
            ' reload. For example, Text "" equals Nothing and nothing happens, while "AB" reloads
            ' the list keyed on "AB".
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' UCase makes the name match case-insensitive. A control with no matching case, such
            ' as CmbTLAppliesTo, falls through without loading anything.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBBROKER"
                    ' v_sKey is the typed text when called from ProcessNewValue and Nothing when
                    ' called from the ellipsis press. The lookup name and the remaining arguments
                    ' are fixed for each combo.
                    QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTAMPDUTY"
                    QuickCMBLoad("STAMPDUTYCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCLEARINGFEE"
                    QuickCMBLoad("CLEARINGFEECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSALESTAX"
                    QuickCMBLoad("SALESTAXCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRANSACTIONLEVY"
                    QuickCMBLoad("TRANSLEVYCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBVATF"
                    QuickCMBLoad("VATCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSOFTCOMM"
                    QuickCMBLoad("SOFTCOMMCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads m_sCPCode only once.
    ''' </summary>
    Public Sub SetCPCode(ByVal v_sCPCode As String)
        Try
            m_sCPCode = v_sCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub SetExchangeCode(ByVal v_sExchangeCode As String)
        Try
            m_sExchangeCode = v_sExchangeCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormEQTBrokerExchangeFee_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both codes are needed to enter edit mode. With a broker set but an exchange of "",
            ' the form opens blank with every control enabled, as if for a new entry.
            If m_sCPCode <> "" And m_sExchangeCode <> "" Then
                DT = FendarenServices.SDFEquityService.GetaaEqtCPExchangeFeeRatePdfByCPExchange(m_sCPCode, m_sExchangeCode)
                ' Only the first returned row is used. With zero rows the form stays blank and
                ' editable even though both codes were given.
                If DT.Rows.Count > 0 Then
                    CmbBroker.SetMyValue(DT(0).qCPCode)
                    CmbExchange.SetMyValue(DT(0).qExchgCode)
                    CmbStampDuty.SetMyValue(DT(0).StampDuty)
                    CmbClearingFee.SetMyValue(DT(0).ClearingFee)
                    CmbSoftComm.SetMyValue(DT(0).SoftCommission)
                    CmbVATF.SetMyValue(DT(0).VATF)
                    CmbSalesTax.SetMyValue(DT(0).SalesTax)
                    CmbTransactionLevy.SetMyValue(DT(0).TransactionLevy)
                    CmbTLAppliesTo.SelectedText = DT(0).TransactionLevyAppliesTo
                    ' Locking broker, exchange and the all-brokers box keeps the save aimed at the
                    ' same key that was loaded.
                    CmbBroker.Enabled = False
                    CmbExchange.Enabled = False
                    ChkAllBroker.Enabled = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' The DvpSave validation must pass and the user must confirm before any service call
            ' is made.
            If DvpSave.Validate Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    If ChkAllBroker.CheckState = CheckState.Checked Then
                        ' Complete marks the ambient transaction to commit. Leaving the Using
                        ' block without calling it aborts the transaction, so the delete and the
                        ' inserts are meant to succeed or fail together.
                        Using Trans As New TransactionScope()
                            Try
                                'Delete All Broker Records by Exchange
                                FendarenServices.SDFEquityService.DeleteaaEqtCPExchangeFeeRatePdfAllByExchange(Me.CmbExchange.Text)

                                'Retrieve All Buyside (Brokers) from aaaSDFCP with cpType = 1 and equity = 3
                                Dim DTCP As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
                                ' Each counterparty returned gets one row. If none are returned,
                                ' the exchange is left with no rows after the delete.
                                DTCP = FendarenServices.SDFCPService.GetCounterPartyBy2Type(1, 3)

                                '2. Insert all buyside record into aaEqtCPExchangeFeeRatePdf with current exchange, brokercode and fees
                                Dim DT2 As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
                                ' For example, with three counterparties DT2 receives three new
                                ' rows that differ only in qCPCode. All of them are sent in one
                                ' Update call.
                                For i = 0 To DTCP.Rows.Count - 1
                                    Dim DR As FendarenServiceRef.RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfRow = DT2.NewaaEqtCPExchangeFeeRatePdfRow
                                    ' Every value comes from the editors' displayed Text, so
                                    ' whatever text the combo shows is what gets stored.
                                    DR.qExchgCode = Me.CmbExchange.Text
                                    DR.qCPCode = DTCP.Item(i).qCPCode
                                    DR.StampDuty = CmbStampDuty.Text
                                    DR.ClearingFee = CmbClearingFee.Text
                                    DR.SoftCommission = CmbSoftComm.Text
                                    DR.VATF = CmbVATF.Text
                                    DR.SalesTax = CmbSalesTax.Text
                                    DR.TransactionLevy = CmbTransactionLevy.Text
                                    DR.TransactionLevyAppliesTo = CmbTLAppliesTo.Text
                                    DR.KeyInDate = Now
                                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                                    DT2.Rows.Add(DR)
                                Next
                                FendarenServices.SDFEquityService.UpdateaaEqtCPExchangeFeeRatePdf(DT2)
                                ' Complete is called before the message and Close. Once the user
                                ' sees the message, the scope has already been marked to commit.
                                Trans.Complete()

                                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.Close()
                            Catch ex As Exception
                                ' The exception is rethrown to the outer handler, which passes it
                                ' to the exception policy. In that case no success message appears
                                ' and the form stays open.
                                Trans.Dispose()
                                Throw
                            End Try
                        End Using
                    Else
                        'Update Record for Broker with current exchange
                        Dim DT As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
                        ' Looks up the row for the broker and exchange by their displayed text.
                        ' The local DT shadows the form field.
                        DT = FendarenServices.SDFEquityService.GetaaEqtCPExchangeFeeRatePdfByCPExchange(Me.CmbBroker.Text, Me.CmbExchange.Text)
                        ' An existing row is edited in place. Otherwise a new row is built, so the
                        ' same Update call below either modifies or inserts.
                        If DT.Rows.Count > 0 Then
                            DT(0).StampDuty = CmbStampDuty.Text
                            DT(0).ClearingFee = CmbClearingFee.Text
                            DT(0).SoftCommission = CmbSoftComm.Text
                            DT(0).VATF = CmbVATF.Text
                            DT(0).SalesTax = CmbSalesTax.Text
                            DT(0).TransactionLevy = CmbTransactionLevy.Text
                            DT(0).TransactionLevyAppliesTo = CmbTLAppliesTo.Text
                            ' KeyInDate and KeyInBy are stamped on every save, so they record the
                            ' last editor rather than the creator.
                            DT(0).KeyInDate = Now
                            DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        Else
                            Dim DR As FendarenServiceRef.RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfRow = DT.NewaaEqtCPExchangeFeeRatePdfRow
                            DR.qCPCode = CmbBroker.Text
                            DR.qExchgCode = CmbExchange.Text
                            DR.StampDuty = CmbStampDuty.Text
                            DR.ClearingFee = CmbClearingFee.Text
                            DR.SoftCommission = CmbSoftComm.Text
                            DR.VATF = CmbVATF.Text
                            DR.SalesTax = CmbSalesTax.Text
                            DR.TransactionLevy = CmbTransactionLevy.Text
                            DR.TransactionLevyAppliesTo = CmbTLAppliesTo.Text
                            DR.KeyInDate = Now
                            DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DT.Rows.Add(DR)
                        End If
                        ' A single call sends either the modified row or the added row, whichever
                        ' branch ran. No TransactionScope is used in this single-broker path.
                        FendarenServices.SDFEquityService.UpdateaaEqtCPExchangeFeeRatePdf(DT)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ChkAllBroker_CheckStateChanged(sender As Object, e As EventArgs) Handles ChkAllBroker.CheckStateChanged
        Try
            ' When checked, the broker is disabled and shows "-" because the save will cover every
            ' counterparty. Unchecking clears the broker and re-enables it for a manual pick.
            If ChkAllBroker.CheckState = CheckState.Checked Then
                Me.CmbBroker.Enabled = False
                CmbBroker.SetMyValue("-")
            Else
                Me.CmbBroker.Enabled = True
                CmbBroker.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
