' Provides a dialog for entering one SBL billing transaction. The constructor sets both dates to
' the back-office business date and blanks the four lookup combos. It then attaches the same two
' handlers to each combo, and these load a combo's list on demand through LoadCmbCtrl and pop it
' open. The Master ID list is filtered by the fund code, stock code and trade date already chosen,
' so those fields should be set first. Saving validates the input, asks for confirmation, sends
' the fields to the transaction service and closes the form.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports FendarenServiceRef

Public Class FormSBLBillingTrans
    ''' <summary>
    ''' The field initializer runs before the constructor body, so the service call happens each
    ''' time the form is created.
    ''' </summary>
    Private dtBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dUnitMax As Double
    Private m_sID As String = ""
    Private m_dOrderLimit As Double = 0

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()
        ' All four combos share these handlers, and LoadCmbCtrl tells them apart only by the
        ' control's Name.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler cmbMasterID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbMasterID.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler cmbCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCP.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_NewBillTransaction
        LbTitle.Text = MYLanguage.Hdr_SBLBillingTrn
        grpBillingDetails.Text = MYLanguage.Hdr_SBLBillingTrn

        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        btnSave.Text = MYLanguage.Btn_Save
        lblTradeDate.Text = MYLanguage.Lbl_AccountingDate
        lblSettleDate.Text = MYLanguage.Lbl_SettleDate
        lblBillingAmt.Text = MYLanguage.Lbl_BillingAmt
        lblMasterID.Text = MYLanguage.Lbl_MasterID
        lblLA.Text = MYLanguage.Lbl_LendingAgency
        LblRemarks.Text = MYLanguage.Lbl_Remarks
        ' Each SuperTip is built from a title string and a content string.
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        cmbCP.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
    End Sub


    Private Sub Init()
        ' The settle date starts equal to the trade date, so both default to the business date.
        dtTradeDate.DateTime = dtBizDate
        dtSettleDate.DateTime = dtTradeDate.DateTime
        txtBillingAmount.Text = "0"

        cmbCP.EditValue = ""
        cmbFundCode.EditValue = ""
        cmbStockCode.EditValue = ""
        cmbMasterID.EditValue = ""
    End Sub

    ''' <summary>
    ''' When client click find button, search will be start
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the Plus button loads a list. Other buttons on the combo are ignored by this
            ' handler.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCmbCtrl(sender)
                ' The sender is typed Object, so this call is late-bound and resolved at run time.
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Load the lookup list filtered by the typed text
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB treats Nothing as an empty string in this comparison, so empty text loads
            ' nothing. Typing "AB" loads the list filtered by "AB" and opens it.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' If v_skey is left as Nothing, the service is asked for the unfiltered list.
    ''' </summary>
    Private Sub LoadCmbCtrl(v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing)
        Try

            Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim strfValue As String
            Dim strfDisplay As String
            Dim strfWidth As String

            ' A renamed control matches no Case and silently gets no list.
            Select Case v_ObjCtrl.Name
                Case "cmbFundCode"
                    strfValue = "qFundCode|FundName"
                    strfDisplay = "Fund Code|Fund Name"
                    strfWidth = "100|250"
                    dt = FendarenServices.UtilityService.GetLookUpData(strfValue, "aaAAAFundSdf", v_skey, Nothing, Nothing, Nothing)

                    ' The ALL row is added only to unfiltered lists, and inserting it at index 0
                    ' makes it the first choice.
                    If v_skey = Nothing Then
                        Dim r As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        r = dt.NewGeneralLookUpRow()
                        r("qFundCode") = "ALL"
                        r("FundName") = "ALL Fund"
                        dt.Rows.InsertAt(r, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strfValue, strfDisplay, strfWidth, 0, 0)

                Case "cmbStockCode"
                    strfValue = "qStockCode|StockName"
                    strfDisplay = "Security Code|Security Name"
                    strfWidth = "100|250"
                    ' The security list leaves out rows whose product type is CSH.
                    dt = FendarenServices.UtilityService.GetLookUpData(strfValue, "aaAAASecuritySdf", v_skey, " qProductType <> 'CSH'", Nothing, Nothing)

                    If v_skey = Nothing Then
                        Dim r As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        r = dt.NewGeneralLookUpRow()
                        r("qStockCode") = "ALL"
                        r("StockName") = "ALL Stock"
                        dt.Rows.InsertAt(r, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strfValue, strfDisplay, strfWidth, 0, 0)

                Case "cmbCP"
                    strfValue = "qCPCode|CPName"
                    strfDisplay = "Agent Code|Agent Name"
                    strfWidth = "100|250"
                    ' Counterparties are limited to active rows with type 5, and unlike fund and
                    ' stock, this list gets no ALL row.
                    dt = FendarenServices.UtilityService.GetLookUpData(strfValue, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (5)", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strfValue, strfDisplay, strfWidth, 0, 0)

                Case "cmbMasterID"
                    ' If the Master ID validation provider fails, the combo keeps its current
                    ' list.
                    If Not dvpMasterID.Validate Then Exit Sub
                    Dim sCriteria As String
                    Dim qFundCode As String
                    Dim qStockCode As String
                    ' Choosing ALL becomes the pattern "%%", which matches any value with Like.
                    ' For example, fund ALL with stock X lists master IDs for X across every fund.
                    qFundCode = IIf(cmbFundCode.EditValue = "ALL", "%%", cmbFundCode.EditValue)
                    qStockCode = IIf(cmbStockCode.EditValue = "ALL", "%%", cmbStockCode.EditValue)
                    ' Single quotes are doubled so that each value stays inside its quoted literal
                    ' in sCriteria.
                    qFundCode = Replace(qFundCode, "'", "''")
                    qStockCode = Replace(qStockCode, "'", "''")

                    ' The trade date is turned into text by VB's default DateTime-to-string
                    ' conversion, so its format follows the current culture.
                    sCriteria = "qProductType = 'SBL' AND HistoryDate = '" & dtTradeDate.DateTime & "' AND qFundCode Like '" & qFundCode & "' AND qStockCode Like '" & qStockCode & "'"
                    strfValue = "qMasterID|qStockCode|qFundCode"
                    strfDisplay = "Master ID|Stock Code|Fund Code"
                    strfWidth = "100|250|250"
                    dt = FendarenServices.UtilityService.GetLookUpData(strfValue, "BoAAAPositionMstHst", v_skey, sCriteria, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strfValue, strfDisplay, strfWidth, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            Dim qcpcode As String
            Dim qStockCode As String
            qcpcode = IIf(cmbCP.EditValue = "", "%%", cmbCP.EditValue)


            If Not dvpSave.Validate Then
                Exit Sub
            Else
                ' The service is called only after validation passes and the user answers Yes.
                If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Stt_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Both dates are sent as short date strings. CDbl throws on non-numeric amount
                    ' text, and the Catch below handles that.
                    FendarenServices.TransactionService.AddSBLBillingTrn(cmbStockCode.EditValue, cmbCP.EditValue, dtTradeDate.DateTime.ToShortDateString, dtSettleDate.DateTime.ToShortDateString, CDbl(txtBillingAmount.Text), cmbMasterID.EditValue, TxtRemarks.Text)
                    MsgBox("New Billing Added.", MsgBoxStyle.Information, "Done")
                    ' The form closes only after the service call succeeds. An exception skips
                    ' this line, so the form stays open with the user's input.
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            ' The PresentationPolicy decides how the exception is handled, and it is re-thrown
            ' only when HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
