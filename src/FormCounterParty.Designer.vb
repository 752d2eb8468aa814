<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Wizard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GrpCP As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtIdentifierCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankIDCode As System.Windows.Forms.Label
    Friend WithEvents lblRatingAgency As System.Windows.Forms.Label
    Friend WithEvents lblCPType As System.Windows.Forms.Label
    Friend WithEvents lblCPGrp As System.Windows.Forms.Label
    Friend WithEvents TxtCPName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCPName As System.Windows.Forms.Label
    Friend WithEvents TxtCPCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCounterPartyCode As System.Windows.Forms.Label
    Friend WithEvents PageContactDetail As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GrpContacts As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents TxtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents TxtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents TxtPostalCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPostalCode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblContactPerson As System.Windows.Forms.Label
    Friend WithEvents TxtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents PageCash As DevExpress.XtraWizard.WizardPage
    Friend WithEvents DxVPageBasic As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PageBasicInformation As DevExpress.XtraWizard.WizardPage
    Friend WithEvents DxVPageCash As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbCPGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCPType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents RgDecla As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents picDecla As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CmbCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GrpCashCP As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbRating As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblIssuerCode As System.Windows.Forms.Label
    Friend WithEvents lblRating As System.Windows.Forms.Label
    Friend WithEvents lblCashCP As System.Windows.Forms.Label
    Friend WithEvents TxtBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankNegaraAccNo As System.Windows.Forms.Label
    Friend WithEvents CmbIssuerCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblDealer As System.Windows.Forms.Label
    Friend WithEvents lblBankAcc As System.Windows.Forms.Label
    Friend WithEvents txtDealer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankAdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankAcc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankAddress As System.Windows.Forms.Label
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents txtBankName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCashCPType As System.Windows.Forms.Label
    Friend WithEvents CmbCashCPType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtCashCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblComMethod As System.Windows.Forms.Label
    Friend WithEvents CmbCommunicationMethod As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTradeAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTradeAccNo As System.Windows.Forms.Label
    Friend WithEvents txtSwiftBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSwiftBankAccNo As System.Windows.Forms.Label
    Friend WithEvents txtSwiftCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSwiftCode As System.Windows.Forms.Label
    Friend WithEvents CmbCPRating As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCPRank As System.Windows.Forms.Label
    Friend WithEvents CmbCPRatingAgency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PageCounterPartyType As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GrpSelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGrpMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpStep1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGrpStep1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dvpType As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PageDuplicate As DevExpress.XtraWizard.WizardPage
    Friend WithEvents gcDupNew As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblDupNewCodeStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDupNewCashCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupNewName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupNewCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDupNewCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupNewCashCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupNewName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcDupOrigin As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtDupOriCashCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupOriName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupOriCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDupOriCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupOriCashCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupOriName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpDuplicate As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblCodeCheck As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpDuplicateCashCP As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblCPGSTNo As System.Windows.Forms.Label
    Friend WithEvents txtCPGSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAgentRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PageFundHouse As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GrpFHDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFHPaymentType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFHPaymentType As System.Windows.Forms.Label
    Friend WithEvents lblFHCommRatio As System.Windows.Forms.Label
    Friend WithEvents DxVPageFundHouse As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents calcFHCommRatio As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblFHCommCalcBasis As System.Windows.Forms.Label
    Friend WithEvents cmbFHCommCalcBasis As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFHUpfrontTaxCalcMethod As System.Windows.Forms.Label
    Friend WithEvents cmbFHUpfrontTaxCalcMethod As DevExpress.XtraEditors.ComboBoxEdit

End Class
