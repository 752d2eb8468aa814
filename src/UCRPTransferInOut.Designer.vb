<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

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

    Friend WithEvents grpTransfer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpStockDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents rgProductType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTransferType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTransferType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpBondDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAccruedInterest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAccruedInterest As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblPurchaseYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPurchaseDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPurchaseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblExchangeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcExchangeRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblUFV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcUFV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblPurchasePrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcPurchasePrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpLCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbMasterID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcStockDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchasePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseYieldPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents calcPurchYield As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents BtnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpETF As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTotalUnits As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNAVPerUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCshComponent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotalUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCshComponent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkTransferTo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblInvType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundTran As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbInvType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblMoneyMarketType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgMMType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents grpMM As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtePurchaseDateMM As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPurchaseDateMM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteMaturityDateMM As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMaturityDateMM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblTranYTM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcTranYTM As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAmountMM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAmountMM As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAccruedInterestMM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAccruedInterestMM As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblBankAccMM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBankAccMM As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpNull As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblExchangeRateIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcExchangeRateIn As DevExpress.XtraEditors.CalcEdit
End Class
