Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CmbRiskAppetite As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCashflow As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ChkPRSFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblPRSFlag As System.Windows.Forms.Label
    Friend WithEvents ChkWrapFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblWrapFlag As System.Windows.Forms.Label
    Friend WithEvents LblWrapFee As System.Windows.Forms.Label
    Friend WithEvents CmbWrapFee As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtPRSMainFund As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPRSMainFund As System.Windows.Forms.Label
    Friend WithEvents LblPPAAccountNo As System.Windows.Forms.Label
    Friend WithEvents TxtPPAAccountNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDiscretionaryFlag As System.Windows.Forms.Label
    Friend WithEvents CmbDiscretionaryFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFG2 As System.Windows.Forms.Label
    Friend WithEvents cmbFG2 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ChkForceSell As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblForceSell As System.Windows.Forms.Label
    Friend WithEvents CmbCommissionCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCommissionCat As System.Windows.Forms.Label
    Friend WithEvents CmbLicenseAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLicenseAgent As System.Windows.Forms.Label
    Friend WithEvents GrpFundExtension As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CmbTaxType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbClassification As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtSSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRegNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbMSIC As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtTINNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSSTNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTINNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRegNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTaxType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClassification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMSIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblIdentity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbIdentity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtLastAccCloseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblLastAccCloseDate As System.Windows.Forms.Label
    Friend WithEvents ChkEInvoice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblEInvoice As System.Windows.Forms.Label
    Friend WithEvents lblAuthorizationSign As System.Windows.Forms.Label
    Friend WithEvents RadioGrpMode As DevExpress.XtraEditors.RadioGroup
End Class
