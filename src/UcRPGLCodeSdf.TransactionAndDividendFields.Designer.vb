Partial Class UcRPGLCodeSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CMBAccType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcAccountDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAccType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblProdType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProdCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtcGLCode As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpTransaction As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtPreAcq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFXGain As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIncome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAccretion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFXGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIncome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccretion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGains As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAmort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGains As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPreAcq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPreAcq As FendarenControls.FendarenLookUpEdit
    Friend WithEvents xtpDividend As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcDividend As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTaxable As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTaxRecover As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTaxRecover As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxExempt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTaxExempt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTaxable As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents xtpValuation As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcValuation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBSUnFXGnL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIncDebt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCTUnFXGnL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUnFXGnL As DevExpress.XtraEditors.LabelControl

End Class
