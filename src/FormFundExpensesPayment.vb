' A Windows Forms entry screen for one fund expenses payment. The constructor attaches shared
' handlers to the lookup editors so their lists load on demand, records which controls are
' validated on save, and resets the fields. Load resets them again unless GetGridData has already
' prefilled the form. Picking a fund fills both currencies, and a fund plus an expense type fills
' the payee details. Editing any amount recomputes SST/GST and the total. Save validates, builds a
' single row, sets flags from the no-journal checkbox and the approval setting, passes the row to
' the portfolio service, then resets and closes.
Imports System.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_SDFAccounting
Imports FendarenServiceRef.RS_ConstantUtilService
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports System.Math

Public Class FormFundExpensesPayment
    ''' <summary>
    ''' Holds the row sent on save. It is cleared at the start of every save, so exactly one row
    ''' goes to the service each time.
    ''' </summary>
    Private DT As New DsProGenGST.BoAAAExpPaymentTrnDataTable
    Private bNew As Boolean
    Private bCrDrNote As Boolean
    ''' <summary>
    ''' The business date is fetched once, when the form is created, and Initialize uses it as the
    ''' default for both the invoice date and the payment date.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim strLoading As String = "", strReady As String = ""
    Dim objValidateSave() As Object
    ''' <summary>
    ''' The approval setting is read once, when the form is created, and Visual Basic converts the
    ''' returned value to Boolean. It decides the upload flag written on save and which success
    ''' message is shown.
    ''' </summary>
    Dim bFundExpensesApproval As Boolean = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "FundExpensesApproval", "")


    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ApplyUIText()

        ' All these editors share one ButtonPressed handler and one ProcessNewValue handler. The
        ' payment mode editor also has its own Handles-bound handlers, so both run for it. LoadCMB
        ' has no case for it, so its list comes from LoadcmbPaymentMode. For other editors with no
        ' LoadCMB case, the shared handler only opens the popup.
        Dim actionEdit() As FendarenLookUpEdit = {cmbFundCode, cmbExpType, cmbAccrualCurrency, cmbPayCurrency, cmbPayeeBankAccNo, cmbPayeeBankCPCode,
                                          cmbPayeeCode, cmbPaymentMode}

        If Not IsNothing(actionEdit) AndAlso actionEdit.Length > 0 Then
            For Each txt As FendarenLookUpEdit In actionEdit
                AddHandler txt.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf cmbControl_ButtonPressed)
                AddHandler txt.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf cmbControl_ProcessNewValue)
            Next
        End If

        ' RemoveControlError walks this array, so it must be filled before Initialize runs,
        ' because Initialize calls RemoveControlError.
        objValidateSave = New Object() {cmbFundCode, cmbExpType, cmbAccrualCurrency, cmbPayCurrency, cmbPayeeBankAccNo, cmbPayeeBankCPCode,
                                        cmbPayeeCode, cmbPaymentMode, dtInvoiceDate, dtPaymentDate, CalcTotAmount}

        ' Initialize runs again in the Load handler unless GetGridData has set bCrDrNote.
        Me.Initialize()

    End Sub

    Sub ApplyUIText()

        Me.btnSave.Text = MYLanguage.Btn_Save

        Me.Text = "Payment Entry"
        Me.grpEntryDetails.Text = "Payment Details"

        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready

        lblPaymentID.Text = "Payment ID:"
        lblInvoiceDate.Text = "Invoice Date:"
        lblPaymentDate.Text = "Payment Date:"
        lblFundCode.Text = MYLanguage.Lbl_Fund
        lblFundName.Text = MYLanguage.Lbl_FundName
        lblExpType.Text = "Expenses Type:"
        lblInvoiceNo.Text = "Invoice No:"
        lblPayeeCode.Text = "Payee Code:"
        lblPayeeBankAccNo.Text = "Payee Bank Account No:"
        lblPayeeBankAccName.Text = "Payee Bank Account Name:"
        lblPayeeEmail.Text = "Payee Email:"
        lblPayeeBankCPCode.Text = "Payee Bank CP Code:"
        lblPaymentPeriod.Text = "Payment Period:"
        lblExpTypeDesc.Text = "Expenses Type Description:"
        lblExtraDesc.Text = "Extra Description:"
        lblAccrualCurrency.Text = "Accrual Currency:"
        lblPayCurrency.Text = "Payment Currency:"
        lblPaymentMode.Text = "Payment Mode:"
        lblPayment.Text = "Payment Amount:"
        lblMngRebate.Text = "Management Fee Rebate:"
        lblOutofPocketExp.Text = "Out of Pocket Expenses:"
        lblSSTGST.Text = "SST GST:"
        lblSSTGSTRate.Text = "SST GST Rate (%):"
        lblTotAmount.Text = "Total Payment Amount:"
        lblNoMJ.Text = "Without Manual Journal:"

        ' SuperTips
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveRecord)
        dtInvoiceDate.SuperTip = ModClientUtility.GetSuperTips("Invoice Date", "Please Enter Invoice Date")
        dtPaymentDate.SuperTip = ModClientUtility.GetSuperTips("Payment Date", "Please Enter Payment Date")
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CMBFundCode, MYLanguage.Stc_CMBFundCode)
        cmbExpType.SuperTip = ModClientUtility.GetSuperTips("Expenses Type", "Please Enter Expenses Amount")
        cmbPayeeCode.SuperTip = ModClientUtility.GetSuperTips("Payee Code", "Please Enter Payee Code")
        cmbPayeeBankAccNo.SuperTip = ModClientUtility.GetSuperTips("Payee Bank Account No", "Please Enter Payee Bank Account No")
        cmbPayeeBankCPCode.SuperTip = ModClientUtility.GetSuperTips("Payee Bank CP Code", "Please Enter Payee Bank CP Code")
        txtInvoiceNo.SuperTip = ModClientUtility.GetSuperTips("Invoice Number", "Please Enter Invoice Number")
        cmbAccrualCurrency.SuperTip = ModClientUtility.GetSuperTips("Accrual Currency", "Please Enter Accrual Currency")
        cmbPayCurrency.SuperTip = ModClientUtility.GetSuperTips("Payment Currency", "Please Enter Payment Currency")
        cmbPaymentMode.SuperTip = ModClientUtility.GetSuperTips("Payment Mode", "Please Enter Payment Mode")
        CalcAmount.SuperTip = ModClientUtility.GetSuperTips("Payement Amount", "Please enter Payement Amount")
        CalcMngRebate.SuperTip = ModClientUtility.GetSuperTips("Management Fee Rebate", "Please enter Management Fee Rebate")
        CalcOutofPocketExp.SuperTip = ModClientUtility.GetSuperTips("Out of Pocket Expenses", "Please enter Out of Pocket Expenses")
        CalcSSTGST.SuperTip = ModClientUtility.GetSuperTips("SST/GST", "Calculated SST/GST")
        CalcSSTGSTRate.SuperTip = ModClientUtility.GetSuperTips("SST/GST Rate", "Please enter SST/GST Rate")
        CalcTotAmount.SuperTip = ModClientUtility.GetSuperTips("Total Amount", "Calculated Total Amount")
        chkNoMJ.SuperTip = ModClientUtility.GetSuperTips("Without Manual Journal Generate", "Please check if No Manual Journal to Generate")


    End Sub

    ''' <summary>
    ''' Chooses the lookup source by the editor's name, compared in upper case. The name is read
    ''' late-bound, and when it is empty the name is taken from the editor's properties instead.
    ''' v_sKey is passed through as the filter; when it is Nothing the list is loaded without a key.
    ''' A name with no matching case leaves the editor unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Dim ev_sObjName As String = v_ObjCmb.name
            If Len(ev_sObjName) = 0 Then
                ev_sObjName = v_ObjCmb.properties.name
            End If

            Select Case UCase(ev_sObjName)
                Case "CMBFUNDCODE"
                    Call ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXPTYPE"
                    Call ModClientUtility.QuickCMBLoad("EXPENSESTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBACCRUALCURRENCY"
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPAYCURRENCY"
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPMTTYPE"
                    Call ModClientUtility.QuickCMBLoad("PMTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBTAXCODE"
                    Call ModClientUtility.QuickCMBLoad("GSTTAXCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCP"
                    Call ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            ' HandleException returns True when the presentation policy wants the exception
            ' rethrown; otherwise it is handled there and execution continues after the Try block.
            ' Every method in this form follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button loads every payment mode by passing "%%" as the pattern and an empty
    ''' second argument.
    ''' </summary>
    Private Sub cmbPayMode_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbPaymentMode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            LoadcmbPaymentMode("%%", "")
        End If
    End Sub

    ''' <summary>
    ''' This is bound to ProcessNewValue, so it runs when the typed text is not in the current list.
    ''' The typed text is sent as the search pattern together with "Top".
    ''' </summary>
    Private Sub cmbPayMode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPaymentMode.ProcessNewValue
        If cmbPaymentMode.Text <> "" Then
            LoadcmbPaymentMode(cmbPaymentMode.Text.ToString, "Top")
        End If
    End Sub

    ''' <summary>
    ''' Asks the accounting service for payment modes matching v_sPayMode. Columns and the data
    ''' source are rebuilt and the popup opened only when rows come back, so an empty result leaves
    ''' the previous list and popup state unchanged. Display and value both use the ID column, so
    ''' EditValue holds the payment mode ID.
    ''' </summary>
    Private Sub LoadcmbPaymentMode(ByVal v_sPayMode As String, ByVal v_sTop As String)
        Try

            Dim Adap As RS_SDFAccounting.dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable = FendarenServices.SDFAccoutingService.GetPaymentModeLookUp(v_sPayMode, v_sTop)

            If Adap.Rows.Count > 0 Then
                cmbPaymentMode.Properties.Columns.Clear()
                cmbPaymentMode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qPaymentModeID", 250, "Payment Mode ID"))
                cmbPaymentMode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentModeDesc", 100, "Payment Mode Desc"))

                cmbPaymentMode.Properties.DisplayMember = "qPaymentModeID"
                cmbPaymentMode.Properties.ValueMember = "qPaymentModeID"
                cmbPaymentMode.Properties.DataSource = Adap
                cmbPaymentMode.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Ellipsis loads the full list with no key and then opens the popup. Plus opens the new-record
    ''' wizard, but only for the two editor names listed.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                Call sender.ShowPopUp()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                Select Case UCase(sender.name)
                    Case "CMBPMTTYPE"
                        Call AutoWizard.ShowNewRecord("IBoAAAGSTPmtTypeSdf")
                    Case "CMBTAXCODE"
                        Call AutoWizard.ShowNewRecord("IBoAAAGSTCodeSdf")

                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text is not in the list. The list is reloaded filtered by that text and
    ''' the popup reopened, so the user can pick a matching item.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                Call sender.ShowPopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormGSTNewEntryCrDr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Initialize runs here a second time after the constructor, unless the form was
        ' prefilled through GetGridData, in which case those values are kept.
        If Not bCrDrNote Then
            Me.Initialize()
        End If
    End Sub
    ''' <summary>
    ''' Resets the screen to new-entry defaults. The payment ID shows "-" until a saved ID exists.
    ''' Fund, expense type, currencies, payment mode and extra description are not touched here.
    ''' Setting the amount fields to zero fires the calculation handlers, which recompute SST/GST
    ''' and the total as zero.
    ''' </summary>
    Sub Initialize()
        Try
            bNew = True
            Me.cmbPaymentID.SetMyValue("-")
            Me.dtInvoiceDate.DateTime = dtBoBizDate
            Me.dtPaymentDate.DateTime = dtBoBizDate
            Me.CalcAmount.Value = 0
            Me.CalcMngRebate.Value = 0
            Me.CalcOutofPocketExp.Value = 0
            Me.CalcSSTGST.Value = 0
            Me.CalcSSTGSTRate.Value = 0
            Me.CalcTotAmount.Value = 0
            Me.rtbPayeeBankAccName.Text = ""
            Me.rtbPayeeEmail.Text = ""
            Me.txtInvoiceNo.Text = ""
            Me.rtbExpTypeDesc.Text = ""
            Me.rtbPaymentPeriod.Text = ""
            Me.chkNoMJ.Checked = False

            ' Runs last, so error icons raised while the fields were being reset are cleared as
            ' well.
            RemoveControlError()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every rule in the dvpSave provider passes. On failure the provider
    ''' marks the offending controls and btnSave_Click stops before building a row.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Try
            ValidateControl = True

            If dvpSave.Validate AndAlso ValidateControl Then
                Exit Function
            End If

            ValidateControl = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function
    ''' <summary>
    ''' Clears the dvpSave error mark on each control in objValidateSave. Every entry must be a
    ''' Control for the cast to succeed.
    ''' </summary>
    Private Sub RemoveControlError()

        Dim ctr As Object
        For Each ctr In objValidateSave
            dvpSave.RemoveControlError(CType(ctr, Control))
        Next

    End Sub
    ''' <summary>
    ''' Prefills the form from a grid row that must contain PayDate, qFundCode and qPaymentType.
    ''' Setting bCrDrNote stops Load from resetting these values. Setting the fund code fires
    ''' AutoFundCurrency and GetPayeeCode, so the currencies and payee details follow automatically.
    ''' </summary>
    Public Sub GetGridData(ByVal v_DTRow As DataRow)
        Try
            bCrDrNote = True
            Me.dtPaymentDate.EditValue = v_DTRow("PayDate")
            Me.cmbFundCode.SetMyValue(v_DTRow("qFundCode"))
            Me.lblFundDesc.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_DTRow("qFundCode"), "")
            FendarenServices.UtilityService.GetDesc("Description", "BoAAAGSTPmtTypeSdf", "qPaymentType", v_DTRow("qPaymentType"), "")


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Save path: validate, build a single row from the controls, send it to the service, report
    ''' the outcome, then reset and close.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If Not ValidateControl() Then
                Exit Sub

            End If
            DT.Rows.Clear()
            Dim DR As DataRow = DT.NewRow

            ' "NewRunNo" is written in place of a real payment ID, because no ID exists for a new
            ' entry.
            DR("qPaymentID") = "NewRunNo"
            DR("InvoiceDate") = dtInvoiceDate.DateTime
            DR("PaymentDate") = dtPaymentDate.DateTime
            DR("PaymentPeriod") = ""
            DR("qFundCode") = cmbFundCode.EditValue
            DR("qExpType") = cmbExpType.EditValue
            DR("qPayeeCode") = cmbPayeeCode.EditValue
            DR("InvoiceNo") = txtInvoiceNo.Text
            DR("PVExpTypeDesc") = rtbExpTypeDesc.Text
            DR("ExtraDesc") = rtbExtraDesc.Text
            DR("PayeeBankAccNo") = cmbPayeeBankAccNo.EditValue
            DR("PayeeBankAccName") = rtbPayeeBankAccName.Text
            DR("PayeeEmail") = rtbPayeeEmail.Text
            DR("PayeeBankCPCode") = cmbPayeeBankCPCode.EditValue
            DR("AccrualCurrency") = cmbAccrualCurrency.EditValue
            DR("PayCurrency") = cmbPayCurrency.EditValue
            DR("PaymentMode") = cmbPaymentMode.EditValue
            ' Money amounts are rounded to 4 decimals, with halves rounded away from zero, so
            ' 10.00005 becomes 10.0001.
            DR("Amount") = Math.Round(CalcAmount.Value, 4, MidpointRounding.AwayFromZero)
            DR("MngRebate") = Math.Round(CalcMngRebate.Value, 4, MidpointRounding.AwayFromZero)
            DR("OPE") = Math.Round(CalcOutofPocketExp.Value, 4, MidpointRounding.AwayFromZero)
            DR("SST_GST") = Math.Round(CalcSSTGST.Value, 4, MidpointRounding.AwayFromZero)
            ' The rate is stored as a fraction, so an entered 6 is saved as 0.06.
            DR("SST_GSTRate") = CalcSSTGSTRate.Value / 100
            DR("TotalAmount") = Math.Round(CalcTotAmount.Value, 4, MidpointRounding.AwayFromZero)

            ' UploadFlag is "F" when no manual journal is wanted. Otherwise it is "T" without the
            ' approval setting and "AT" with it. ExMJFlag mirrors the checkbox as "1" or "0".
            If chkNoMJ.Checked Then
                DR("UploadFlag") = "F"
            Else
                DR("UploadFlag") = IIf(bFundExpensesApproval = False, "T", "AT") 'AT= Approval TO Upload
            End If
            DR("GenPVFlag") = "0"

            If chkNoMJ.Checked Then
                DR("ExMJFlag") = "1"
            Else
                DR("ExMJFlag") = "0"
            End If

            DR("JournalID") = "N/A"

            DR("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
            DR("KeyInBy") = SecurityManager.CurrentUser.U_ID

            DT.Rows.Add(DR)
            Dim strErr As String = ""

            ' On failure the service's message is shown and the form stays open with its values,
            ' so the user can correct them and save again.
            If Not FendarenServices.RadarPortFolioService.SaveFundExpensesPayment(DT, strErr) Then
                XtraMessageBox.Show(strErr, MYLanguage.Str_Error, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If

            If bFundExpensesApproval = False Then
                XtraMessageBox.Show("Expenses Save Successfully", MYLanguage.Str_Saved, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show("Expenses Save Pending Approval", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The form is reset before it closes, so the next use of this instance starts blank.
            Me.Initialize()
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' SST/GST is the rate percentage times the amount, rounded to 2 decimals. For example, a rate
    ''' of 6 on 1,234.56 gives 74.0736, which becomes 74.07. Writing CalcSSTGST fires
    ''' AutoCalcTotalAmount, so the total always picks up the new tax even if it ran before this
    ''' handler on the same amount change.
    ''' </summary>
    Private Sub AutoCalcSSTGST(sender As Object, e As EventArgs) Handles CalcSSTGSTRate.EditValueChanged, CalcAmount.EditValueChanged
        Try
            'Calculation for SST/GST
            Me.CalcSSTGST.EditValue = System.Math.Round((Me.CalcSSTGSTRate.EditValue / 100 * Me.CalcAmount.EditValue), 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Total is amount minus rebate plus out-of-pocket expenses plus SST/GST, rounded to 4
    ''' decimals. For example, 1000 − 50 + 20 + 60 gives 1030.
    ''' </summary>
    Private Sub AutoCalcTotalAmount(sender As Object, e As EventArgs) Handles CalcAmount.EditValueChanged, CalcOutofPocketExp.EditValueChanged, CalcMngRebate.EditValueChanged, CalcSSTGST.EditValueChanged
        Try
            'Calculation for Total Amount
            Me.CalcTotAmount.EditValue = System.Math.Round((Me.CalcAmount.EditValue - Me.CalcMngRebate.EditValue + Me.CalcOutofPocketExp.EditValue + Me.CalcSSTGST.EditValue), 4, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs when either the fund or the expense type changes. Payee details are looked up only when
    ''' both have text; otherwise every payee field is cleared. When the lookup returns no row, the
    ''' existing payee fields are left as they were.
    ''' </summary>
    Private Sub GetPayeeCode(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged, cmbExpType.EditValueChanged
        Try
            RemoveControlError()
            If cmbFundCode.Text <> "" And cmbExpType.Text <> "" Then
                Dim adap As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' The fund and expense type are concatenated with an empty string so that Nothing
                ' becomes an empty string. Apostrophes are doubled so each value stays inside its
                ' quoted SQL literal; for example, O'Neil becomes O''Neil. Only the first returned
                ' row is used.
                adap = FendarenServices.UtilityService.GetLookUpData(("qPayeeCode|PayeeName|PayeeBankAccNo|PayeeBankAccName|PayeeBankCPCode|Email"), "dbo.fn_SelectPayeeCode('" & Replace(cmbFundCode.EditValue & "", "'", "''") & "','" & Replace(cmbExpType.EditValue & "", "'", "''") & "')", "", "", Nothing, Nothing)
                If adap.Rows.Count > 0 Then
                    Me.cmbPayeeCode.SetMyValue(adap(0)("qPayeeCode"))
                    Me.cmbPayeeBankAccNo.SetMyValue(adap(0)("PayeeBankAccNo"))
                    Me.cmbPayeeBankCPCode.SetMyValue(adap(0)("PayeeBankCPCode"))
                    Me.rtbPayeeBankAccName.Text = adap(0)("PayeeBankAccName").ToString()
                    Me.rtbPayeeEmail.Text = adap(0)("Email").ToString()
                End If
            Else
                Me.cmbPayeeCode.SetMyValue("")
                Me.cmbPayeeBankAccNo.SetMyValue("")
                Me.cmbPayeeBankCPCode.SetMyValue("")
                Me.rtbPayeeBankAccName.Text = ""
                Me.rtbPayeeEmail.Text = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shares the fund-change event with GetPayeeCode and sets both the accrual currency and the
    ''' payment currency to the fund's own currency, taken from the first row returned for that
    ''' code.
    ''' </summary>
    Private Sub AutoFundCurrency(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            If cmbFundCode.Text <> "" Then
                Dim aFund As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                aFund = FendarenServices.SDFTranService.GetFundByCode(cmbFundCode.EditValue)
                Me.cmbAccrualCurrency.SetMyValue(aFund(0).FundCurrency)
                Me.cmbPayCurrency.SetMyValue(aFund(0).FundCurrency)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
