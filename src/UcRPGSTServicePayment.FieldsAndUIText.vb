' Sets up the GST service payment user control: its shared data tables, the column schema of the
' sub grid's table, lookup event wiring, and localized captions and tooltips for both tab pages.
' The constructor runs designer initialisation first. It then calls ApplyUIText so the message
' strings hold their localized text. Next it attaches shared handlers to the fund and payment-type
' lookups, builds DT's columns and registers the controls checked for the main list. Initialize is
' called last. The tables declared here are fields of the partial class, so other parts of the
' class read and fill them.
Imports FendarenCommonLib.ModClientUtility
Imports FendarenControls
Imports FendarenMultilingual
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio
Partial Public Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initialisers run before the constructor body, so the business date is fetched once for
    ''' each control instance, before InitializeComponent.
    ''' </summary>
    Private dtBoBizDate As Date = UtilityService.GetBoBizDate(0, 0)

    Dim DTList As New DsProGenGST.BoAAAGSTPaymentTrnDataTable ' to store all selected record from the grid

    Dim DTMain As New DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable 'hold the data in Main List
    Dim DT As New DataTable ' hold data in sub grid
    Dim DTGrid As New DataTable

    ''' <summary>
    ''' These three strings stay empty until ApplyUIText fills them from MYLanguage during
    ''' construction.
    ''' </summary>
    Private StrMsgNoData As String = "" 'Message for no data found
    Private strLoading As String = "" 'Loading
    Private strReady As String = ""   'Ready

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs before Initialize so that code called from there already sees localized captions
        ' and messages.
        ApplyUIText()

        'Add events to all controls in array
        Dim objCMBArray As FendarenLookUpEdit() = {cmbSubListFund, cmbMainPmtType}
        If Not IsNothing(objCMBArray) AndAlso objCMBArray.Length > 0 Then
            For Each objControl As FendarenLookUpEdit In objCMBArray
                ' Both lookups share the same two handlers, so a change to
                ' cmbControl_ButtonPressed or cmbControl_ProcessNewValue affects the fund lookup
                ' and the payment-type lookup alike.
                AddHandler objControl.ButtonPressed, AddressOf cmbControl_ButtonPressed
                AddHandler objControl.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            Next
        End If

        ' Entries are separated by pipes, and an optional type follows a comma. For example,
        ' "GSTAmt,Double" asks QuickDTColumn for a Double column named GSTAmt, and "qInvNo"
        ' carries no type suffix. Other code reads DT by these names, so renaming an entry here
        ' must be matched there.
        Dim StrColumn As String =
            "qInvNo|qFundCode|DebitGL|CreditGL|SettCurr|GSTAmt,Double|ServAmt,Double|Uploaded,Integer|PmtTypeCode|PmtRecType|TaxCode|PayDate,Date|OriginalInv|Remarks|qCPCode|CPGSTNo"

        'to create the datatable and the column in it
        ModClientUtility.QuickDTColumn(DT, StrColumn)

        ' Groups the month editor and the payment-type lookup as the main list's validation set;
        ' the field itself is declared in another part of the class.
        objValidateMainList = {dtMainMonth, cmbMainPmtType}

        ' Called after DT has its columns and the handlers are attached, so it works on a fully
        ' prepared control.
        Initialize()

    End Sub

    ''' <summary>
    ''' Assigns display text from MYLanguage: first the main tab (buttons, labels, grid captions,
    ''' tooltips), then the second tab, then the message strings and sub grid captions.
    ''' </summary>
    Private Sub ApplyUIText()
        XtraTabPage1.Text = MYLanguage.Hdr_GSTAutoUp
        btnMainList.Text = MYLanguage.Btn_ListOnly
        btnMainSave.Text = MYLanguage.Btn_Save
        btnPrint.Text = MYLanguage.Btn_PrintReport
        btnDefaultRmk.Text = MYLanguage.Btn_Update
        lblMainDate.Text = MYLanguage.Lbl_PaymentDate
        lblMainPmtType.Text = MYLanguage.Lbl_GSTPmtType
        lblAllRemark.Text = MYLanguage.Lbl_DefaultRemark

        gcTBDate.Caption = MYLanguage.Col_TBDate
        gcGLCode.Caption = MYLanguage.Col_GLCode
        gcMainFund.Caption = MYLanguage.Col_Fund
        gcCurrCode.Caption = MYLanguage.Col_CurrencyCode
        gcGST.Caption = MYLanguage.Col_GSTAmt
        gcServ.Caption = MYLanguage.Col_ServAmt
        gcMainRemark.Caption = MYLanguage.Col_Remarks

        gcMainGSTAmtEdit.Caption = MYLanguage.Col_OVRGSTAmt
        gcMainServAmtEdit.Caption = MYLanguage.Col_OVRServAmt

        ' Each tooltip is built from a title and content pair taken from MYLanguage.
        btnMainList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_ListRec)
        btnMainSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveRecord)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_PrintGSTInv)
        dtMainMonth.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PmtMonth, MYLanguage.Stc_PmtMonth)
        cmbMainPmtType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PmtType, MYLanguage.Stc_PmtType)
        btnDefaultRmk.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_DefaultRmk)

        ' From here on the text belongs to the second tab page, which holds the listing and manual
        ' entry screen.
        XtraTabPage2.Text = MYLanguage.Hdr_GSTListNManual
        btnSubSearch.Text = MYLanguage.Btn_Search
        btnSubClear.Text = MYLanguage.Btn_Clear
        btnNewEntry.Text = MYLanguage.Btn_NewEntry
        btnEdit.Text = MYLanguage.Btn_Save
        btnUpload.Text = MYLanguage.Btn_UploadS
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnCrDRNote.Text = MYLanguage.Btn_CreateCrDbNote
        chkAllSelect.Text = MYLanguage.Str_SelectAll

        gcGSTServicePayment.Text = MYLanguage.Hdr_GSTPmtScreen
        gcGSTListing.Text = MYLanguage.Hdr_GSTPmtList
        lblSubDate.Text = MYLanguage.Lbl_PayDate
        lblSubDateFrom.Text = MYLanguage.Lbl_From
        lblSubDateUntil.Text = MYLanguage.Lbl_Until
        lblSubListFund.Text = MYLanguage.Lbl_Fund
        lblSubStatus.Text = MYLanguage.Lbl_Status

        ' Sets the no-data, loading and ready messages used elsewhere in the class.
        StrMsgNoData = MYLanguage.Str_NoDataFound
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready

        ' Column captions of the sub grid, which shows the payment records.
        GcFund.Caption = MYLanguage.Col_Fund
        GcInvNo.Caption = MYLanguage.Col_InvoiceNo
        GcPmtType.Caption = MYLanguage.Col_PmtType
        GcRecType.Caption = MYLanguage.Col_TransactionType
        GcServAmt.Caption = MYLanguage.Col_ServAmt
        GcGSTAmt.Caption = MYLanguage.Col_GSTAmt
        GcSettCurr.Caption = MYLanguage.Col_SettleCurrency
        GcRemark.Caption = MYLanguage.Col_Remarks
        GcEntryDate.Caption = MYLanguage.Col_EntryDate
        GcCancelDate.Caption = MYLanguage.Col_CancelDate
        GcUploadDesc.Caption = MYLanguage.Col_Status
        GcPayDate.Caption = MYLanguage.Col_PayDate
        GcOriginalInv.Caption = MYLanguage.Col_OriginalInvoice
        GcSelect.Caption = MYLanguage.Col_Selection
        GcTaxCode.Caption = MYLanguage.Col_TaxCode
        GcCPCode.Caption = MYLanguage.Col_CounterParty
        GcCPGSTNo.Caption = MYLanguage.Col_CPGSTNo

        btnSubSearch.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnSubClear.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        dtSubDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PayDate, MYLanguage.Stc_PayDate)
        ' The start and end date editors share the same tooltip text.
        dtSubEndDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PayDate, MYLanguage.Stc_PayDate)
        cmbSubListFund.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CMBFundCode, MYLanguage.Stc_CMBFundCode)
        btnNewEntry.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTNewEntry, MYLanguage.Stc_GSTNewEntry)
        btnEdit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnUpload.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Upload, MYLanguage.Stc_UploadRec)
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelRec)
        btnCrDRNote.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTCreateCrDrNote, MYLanguage.Stc_GSTCreateCrDrNote)
        RgrpSubStatus.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTStatus, MYLanguage.Stc_GSTStatus)

    End Sub

End Class
