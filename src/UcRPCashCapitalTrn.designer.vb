<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows.Forms Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GcCapitalTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rgType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dtpAccountingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgAccountType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBankCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtTrAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTrAmountSign As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTransactionAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBankAccountNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBankAccountNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBankCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCurrencyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCurrencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnToGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcCapital As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCapital As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvBankCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSCGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvUpload As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSalesCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblSalesCharge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lbleExchangeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSalesCharge As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtExchangeRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblUpload As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListViewSelectedFiles As System.Windows.Forms.ListView
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCustodianCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCustodianCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvCustodianCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnClearAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvFCGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblSalesChargeTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesChargeTax As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gvSalesChargeTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSalesChargeRate As DevExpress.XtraEditors.CalcEdit

    Private entityPayment As String
    Private sPaymentEntityFor As String
    Private iCycle As Integer
End Class
