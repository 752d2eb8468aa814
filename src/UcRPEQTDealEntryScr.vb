' A DevExpress XtraUserControl whose designer-generated part declares the on-screen editors
' (calculator edits, text edits, labels, a check box, two buttons and several grid columns)
' together with private form-level fields for exchange, currency, settlement and message text.
' Dispose releases the designer's component container before handing off to the base control.
' Every field here is declared without an initial value, so each starts at its language default
' until assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from the finalizer. The Nothing check covers a form whose
        ' designer created no components, so the container was never built.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both the disposing and finalizer paths, so the base control always releases
        ' its own resources and child controls, even when the container was skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these editors. Friend makes them
    ''' reachable from any code in the same assembly, not just from this class.
    ''' </summary>
    Friend WithEvents CalcBrokerageFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblStampDuty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCustodianFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClearingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBrokerageFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkSkipLimit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtSettCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CalcUnitFaceValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblSettCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblQuantity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcNet As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcGross As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcExRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGrossProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWSSettledValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblWSSettledValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWSProfit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblWSProfit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcBMargin As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblBMargin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtGSTReverseCharge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtGST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblGST As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGSTReverseCharge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOtherFee As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These grid columns are declared WithEvents like the editors, so their events can also be
    ''' bound with Handles clauses.
    ''' </summary>
    Friend WithEvents GvColOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGSTRevCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblTransactionLevy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTransactionLevy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSalesTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSalesTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVATF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVATF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' String fields with no initializer start as Nothing, not as an empty string, so reading one
    ''' before it is assigned yields Nothing.
    ''' </summary>
    Dim sExchgCode As String
    Dim sStockCurrency As String
    Dim sExchgCountry As String

    Dim sGridCol As String
    ''' <summary>
    ''' The Integer and Decimal fields start at zero until they are assigned.
    ''' </summary>
    Dim iSettLeg As Integer
    Dim dSellHolding As Decimal

    ''' <summary>
    ''' The fields from here through hdrSaveConfirmation come in str and hdr pairs. Each pair is
    ''' declared next to its partner, and none is assigned in this declaration block.
    ''' </summary>
    Dim strFundNotSetShortSell As String
    Dim hdrShortSell As String

    Dim strSureSkipLimitCheck As String
    Dim hdrSkipLimitCheck As String

    Dim strLoadingTradeLimit As String
    Dim strReady As String
    Dim strCannotUploadTran As String
    Dim hdrPleaseRefresh As String

    Dim strScreenCleared As String
    Dim hdrDone As String
    Dim strNotDateSaved As String
    Dim hdrFailed As String

    Dim strConfirmSaveTrade As String
    Dim hdrSaveConfirmation As String

    Dim strTrnBreachGetAppr As String
    Dim hdrBreachTran As String

    ''' <summary>
    ''' Both flags start as False because Boolean fields default to False, so any check on them
    ''' before assignment sees False.
    ''' </summary>
    Dim bEditOn As Boolean
    Dim bInitial As Boolean

    Dim sSellMasterID As String
End Class
