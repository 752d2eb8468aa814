Partial Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents gcOrderInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picBuySell As System.Windows.Forms.PictureBox
    Friend WithEvents lblMMPlacementType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTransactionCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl

    Friend WithEvents pRsOrderInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPlacementAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSourceBankAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustodianCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettlementCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustodianFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustodianFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rtbRemarks As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmdTranCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbMMType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbSettCur As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbSourceBankAcc As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtCustodianCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents calcIntRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbTrnType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTrnID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtAccDatePlace As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkOverWriteAccDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAutoSettleMaturity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblInterestReceived As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInterestReceived As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOmnibus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOmnibus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkOmnibus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblCshAccruedValuationMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCshAccruedValuation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtAccDateMature As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccMature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccTrade As DevExpress.XtraEditors.LabelControl
End Class
