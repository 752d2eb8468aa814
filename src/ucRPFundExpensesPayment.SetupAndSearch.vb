' Sets up the fund expenses payment listing screen: it fills captions and tooltips, wires the fund
' and expenses-type lookups so their lists load only when opened or typed into, defaults the date
' filters to the back-office business date, and starts searches, new entries and report previews.
' Load runs MainInitialize, Initialize and ListInitialize in that order; the constructor has
' already run Initialize once. Initialize resets the shared mode flags bNew, bEdit and bSearch.
' Search and new entry both refresh the grid through ListPaymentTrn.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports DevExpress.XtraGrid
Imports DevExpress.Spreadsheet
Imports System.Math
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Extensions
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenCommonLib.MdlGlobal
Imports FendarenCommonLib.MdlGlobalVariable
Imports FendarenCommonLib.Helper.ExceptionHelper

Partial Public Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Read once when the control is constructed, so every reset by ListInitialize puts the date
    ''' editors back to this same value for the control's whole life.
    ''' </summary>
    Dim dtBoBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    Dim DTList As DsProGenGST.BoAAAExpPaymentTrnDataTable = New DsProGenGST.BoAAAExpPaymentTrnDataTable
    ''' <summary>
    ''' btnMainList_Click clears this table and adds seven working columns to it the first time it
    ''' runs.
    ''' </summary>
    Dim DTMain As DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable = New DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable
    Dim DTGrid As DataTable = New DataTable
    Dim StrMsgNoData As String = ""
    Dim strLoading As String = "", strReady As String = ""
    ''' <summary>
    ''' The setting text is implicitly converted to Boolean, so it must be text VB can convert, such
    ''' as "True", "False" or a number; anything else throws during construction.
    ''' </summary>
    Private bFundExpensesApproval As Boolean = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "FundExpensesApproval", "")

    ''' <summary>
    ''' Builds the designer controls, applies texts, wires the two lookup editors and resets the
    ''' screen state.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs right after InitializeComponent because it writes to controls that the designer
        ' code creates.
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.
        Dim lcCmb() As FendarenLookUpEdit = New FendarenLookUpEdit() {cmbFundCode, cmbExpType}
        If Not IsNothing(lcCmb) Then
            If lcCmb.Length > 0 Then
                ' Both lookups share the same two handlers; LoadCMB tells them apart by control
                ' name.
                For Each RlCmb As FendarenLookUpEdit In lcCmb
                    AddHandler RlCmb.ButtonPressed, AddressOf cmbControl_ButtonPressed
                    AddHandler RlCmb.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
                Next
            End If
        End If

        ' Add any initialization after the InitializeComponent() call.
        objValidateMainList = New Object() {}
        ' Load calls Initialize again later, which is harmless because it only resets flags and
        ' the status filter.
        Initialize()


    End Sub

    ''' <summary>
    ''' Captions come from the MYLanguage resource where a key is used, and from fixed English text
    ''' otherwise.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Control texts
        btnSubSearch.Text = MYLanguage.Btn_Search
        btnSubClear.Text = MYLanguage.Btn_Clear
        btnNewEntry.Text = MYLanguage.Btn_NewEntry
        btnFEPBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnDownloadBU.Text = "Download Upload File"
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnExport.Text = MYLanguage.Btn_Export
        btnFEPTranApproval.Text = "Tran Approval"
        chkAllSelect.Text = MYLanguage.Str_SelectAll

        ' Group label
        gcFundExpensesPaymentListing.Text = "Fund Expenses Payment Listing"

        ' Field labels
        lblSubDate.Text = MYLanguage.Lbl_PayDate
        lblSubDateFrom.Text = MYLanguage.Lbl_From
        lblSubDateUntil.Text = MYLanguage.Lbl_Until
        lblFundCode.Text = MYLanguage.Lbl_Fund
        lblExpType.Text = "Expenses Type:"
        lblSubStatus.Text = MYLanguage.Lbl_Status

        ' Message strings
        StrMsgNoData = MYLanguage.Str_NoDataFound
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready

        ' Grid column captions
        GcSelect.Caption = MYLanguage.Col_Selection
        GcUploadStatus.Caption = MYLanguage.Col_Status
        GcPaymentID.Caption = "Payment ID"
        GcInvoiceDate.Caption = "Invoice Date"
        GcPaymentDate.Caption = MYLanguage.Col_PayDate
        GcPaymentPeriod.Caption = "Payment Period"
        GcFundCode.Caption = MYLanguage.Col_Fund
        GcExpType.Caption = "Expenses Type"
        GcPayeeCode.Caption = "Payee Code"
        GcInvoiceNo.Caption = MYLanguage.Col_InvoiceNo
        GcPVExpTypeDesc.Caption = "PV Exp Type Desc"
        GcExtraDesc.Caption = "Extra Desc"
        GcPayeeBankAccNo.Caption = "Payee Bank Acc No"
        GcPayeeBankAccName.Caption = "Payee Bank Acc Name"
        GcPayeeBankCPCode.Caption = "Payee Bank CP Code"
        GcPayeeEmail.Caption = "Payee Email"
        GcAccruCurr.Caption = "Accrual Currency"
        GcPayCurr.Caption = "Pay Currency"
        GcPaymentMode.Caption = "Payment Mode"
        GcAmount.Caption = MYLanguage.Col_Amount
        GcMngRebate.Caption = "Management Rebate"
        GcOPE.Caption = "Out of Pocket Expenses"
        GcSST_GST.Caption = "SST/GST Amount"
        GcSST_GSTRate.Caption = "SST/GST Rate"
        GcTotalAmount.Caption = "Total Amount"
        GcUploadFlag.Caption = "Upload Flag"
        GcGenPVFlag.Caption = "Gen PV Flag"
        GcCancelDate.Caption = MYLanguage.Col_CancelDate
        GcCancelBy.Caption = "Cancel By"
        GcPrintDate.Caption = "Print Date"
        GcPrintBy.Caption = "Print By"
        GcKeyInDate.Caption = MYLanguage.Col_KeyInDate
        GcKeyInBy.Caption = "Key In By"

        ' Tooltips
        btnSubSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnSubClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        dtSubDate.SuperTip = GetSuperTips(MYLanguage.Stt_PayDate, MYLanguage.Stc_PayDate)
        dtSubEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_PayDate, MYLanguage.Stc_PayDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_CMBFundCode, MYLanguage.Stc_CMBFundCode)
        cmbExpType.SuperTip = GetSuperTips("Expenses Type", "Please Select Expenses Type")
        btnDownloadBU.SuperTip = GetSuperTips("Download Batch Upload File", "Click to Download Batch Upload File")
        btnNewEntry.SuperTip = GetSuperTips("New Entry", "Click to Enter New Entry")
        btnFEPBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelRec)
        RgrpSubStatus.SuperTip = GetSuperTips("Status of Expenses Payment", "Please Select Status to search for Expenses Payment")

    End Sub

    ''' <summary>
    ''' Chooses the lookup list from the upper-cased control name and falls back to Properties.Name
    ''' when Name is empty; a name that matches no case loads nothing. v_sKey carries text the user
    ''' typed, so the list can be filtered by it.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim lcControlname As String = v_ObjCmb.name
            If Len(lcControlname) = 0 Then lcControlname = v_ObjCmb.properties.name
            ' The payment-type and payment-receipt-type lists differ from the others only in the
            ' final argument, 1 instead of 0.
            Select Case UCase(lcControlname)

                Case "CMBSUBLISTFUND", "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXPTYPE"
                    QuickCMBLoad("EXPENSESTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAINPMTTYPE"
                    QuickCMBLoad("PMTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPMTTYPE"
                    QuickCMBLoad("PMTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBPMTRECTYPE"
                    QuickCMBLoad("PMTRECTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBTAXCODE"
                    QuickCMBLoad("GSTTAXCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCP"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; when it returns False
            ' the error stops here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Combo button loads the list just before the popup opens, so each lookup fetches
            ' its data only when the user asks for it.
            If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete) Then
                ' The Delete button clears the selection by setting an empty string, which is the
                ' value the filters are also reset to.
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text does not trigger a reload.
            If sender.Text <> Nothing Then
                ' Reloads the list with the typed text as the key and reopens the popup, letting
                ' the user pick from the matching items.
                LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: Initialize sets the status filter and control states before
    ''' ListInitialize resets the search fields and the grid.
    ''' </summary>
    Private Sub UcRPGSTServicePayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MainInitialize()
        Initialize()
        ListInitialize()
    End Sub

    ''' <summary>
    ''' Puts the screen in new-entry mode, selects the first status and applies the matching control
    ''' states through SetControlbyStatus.
    ''' </summary>
    Public Sub Initialize()
        Try
            bNew = True
            bEdit = False
            bSearch = False
            RemoveMainControlError()
            RgrpSubStatus.SelectedIndex = 0
            SetControlbyStatus(RgrpSubStatus.SelectedIndex)
            chkAllSelect.Checked = False

            ' Only the "KB" company ID shows the approval button; nothing here hides it again, so
            ' a later reset leaves it visible.
            If g_CurrentCompanyID = "KB" Then
                btnFEPTranApproval.Visible = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clears the fund filter, sets both dates to the business date, empties the grid and preloads
    ''' five lookup lists.
    ''' </summary>
    Public Sub ListInitialize()
        Try
            cmbFundCode.EditValue = ""
            dtSubDate.DateTime = dtBoBizDate
            dtSubEndDate.DateTime = dtBoBizDate
            GCExpPmtTrn.DataSource = Nothing
            LoadCMB(cmbCurr)
            LoadCMB(cmbPmtType)
            LoadCMB(cmbPmtRecType)
            LoadCMB(cmbTaxCode)
            LoadCMB(cmbCP)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub MainInitialize()

    End Sub

    ''' <summary>
    ''' Returns the day before the same day-of-month, v_iM months ahead. For example, from the 15th
    ''' of March with v_iM = 1, AddMonths gives the 15th of April, and subtracting 15 days gives the
    ''' 31st of March. So v_iM = 1 gives the last day of the date's own month, and 0 gives the last
    ''' day of the month before.
    ''' </summary>
    Private Function GetLastDayOfMonth(ByVal v_dtDate As Date, ByVal v_iM As Integer) As Date
        Dim lcDate As Date = v_dtDate
        lcDate = lcDate.AddMonths(v_iM)
        lcDate = lcDate.AddDays(-lcDate.Day)
        Return lcDate
    End Function

    Private Sub btnMainList_Click(sender As Object, e As EventArgs)
        Try
            If ValidateMainControl() = True Then
                Dim ldAmt As Double = 0
                Dim ldGST As Double = 0
                Dim I As Integer
                DTMain.Rows.Clear()
                ' The seven columns are added together, so finding "Remark" is taken to mean that
                ' all of them exist.
                If Not DTMain.Columns.Contains("Remark") Then
                    DTMain.Columns.Add(New DataColumn("Remark", GetType(String)))
                    DTMain.Columns.Add(New DataColumn("UploadStatus", GetType(String)))
                    DTMain.Columns.Add(New DataColumn("ID", GetType(String)))
                    DTMain.Columns.Add(New DataColumn("ActualGST", GetType(Double)))
                    DTMain.Columns.Add(New DataColumn("ActualServ", GetType(Double)))
                    DTMain.Columns.Add(New DataColumn("GST", GetType(Double)))
                    DTMain.Columns.Add(New DataColumn("Serv", GetType(Double)))
                End If
                For I = 0 To DTMain.Rows.Count - 1
                    DTMain(I)("ActualGST") = 0
                    DTMain(I)("ActualServ") = 0
                    ' Rounds half away from zero to two places, so 10.125 becomes 10.13 rather
                    ' than the banker's 10.12.
                    ldAmt = Math.Round(DTMain(I)("ServAmt"), 2, MidpointRounding.AwayFromZero)
                    ldGST = Math.Round(DTMain(I)("GSTAmt"), 2, MidpointRounding.AwayFromZero)
                    DTMain(I)("Serv") = ldAmt
                    DTMain(I)("GST") = ldGST
                    ' Row position as a percentage, which CInt then rounds to even; for example,
                    ' row 3 of 8 gives 37.5, which becomes 38.
                    Dim ldPercent As Double = CInt(Math.Round(I / (DTMain.Rows.Count) * 100, 2, MidpointRounding.AwayFromZero))


                Next
                ' Tells the user when the table has no rows instead of showing an empty result.
                If DTMain.Rows.Count <= 0 Then
                    MsgBox(StrMsgNoData, MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentaionPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds the "CrTaxInvoice" preview and shows it in a new maximized window that does not block
    ''' this screen.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs)
        Try
            Dim lcUC As New UCRRReportPreview
            With lcUC
                Try
                    .SetRptID = "CrTaxInvoice"
                    .SetParameter()
                Catch EXCancel As Exception
                    ' A "CANCEL" message from SetParameter means the user backed out, so the
                    ' method returns without opening a window; any other error goes on to the
                    ' outer handler.
                    If EXCancel.Message = "CANCEL" Then Exit Sub
                    Throw EXCancel
                End Try
                .Dock = DockStyle.Fill
                .Visible = True
            End With

            Dim lcForm As New Form
            With lcForm
                .Controls.Add(lcUC)
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same two resets as Load, except MainInitialize.
    ''' </summary>
    Private Sub btnListClear_Click(sender As Object, e As EventArgs)
        Try
            Initialize()
            ListInitialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSubSearch.Click
        Try
            ' Unchecks select-all so that no earlier selection carries over to the new result set.
            chkAllSelect.Checked = False
            ' bSearch is True only while ListPaymentTrn runs; if that call throws, the reset below
            ' is skipped and the flag stays True until Initialize runs.
            bSearch = True

            ListPaymentTrn()

            bSearch = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnNewEntry_Click(sender As Object, e As EventArgs) Handles btnNewEntry.Click
        Try
            Dim FundExpPayment As New FormFundExpensesPayment()
            ' ShowDialog blocks until the entry form closes, and a form shown this way is not
            ' disposed on close, so it is disposed here.
            FundExpPayment.ShowDialog()
            FundExpPayment.Dispose()

            ' Refreshes the listing however the dialog was closed, so any saved entry appears
            ' under the current filters.
            ListPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
