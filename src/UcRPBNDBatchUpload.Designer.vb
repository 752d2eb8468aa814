<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPBNDBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblTransactionLevy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTransactionLevy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSalesTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSalesTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVATF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVATF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOtherFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGSTReverseCharge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtGST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblGST As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGSTReverseCharge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcGross As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents GrpTradeInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSaveToGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalcNet As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcCustodianFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcStampDuty As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents BtnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalcClearingFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcExRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents MandatoryValidater As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CalcBrokerageFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblStampDuty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkShortSell As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblCustodianFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcBMargin As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblClearingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBMargin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCustodian As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblBrokerageFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWSSettledValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblCustodian As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblWSProfit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpSettDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CalcWSProfit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblWSSettledValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTranID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblGrossProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTranID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkSkipLimit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TxtSettCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcUnitFaceValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSettCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DvpFundCode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblQuantity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBrokerCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblSettDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBrokerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColBrokerFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColWSSettledValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBMargin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEvtTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGSTRevCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCustFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSCGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarriedDeal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCustCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridMst As DevExpress.XtraGrid.GridControl
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
End Class
