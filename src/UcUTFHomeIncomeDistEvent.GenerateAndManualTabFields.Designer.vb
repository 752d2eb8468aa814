Imports FendarenMultilingual.ML

Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents calcNewUnitPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcNAVBeforeDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcTotDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcDivEqualization As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewUnitPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVBeforeDist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotDistribution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDivEqualisation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEntitleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDistributionPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents xtpGenEvent As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ListMessage As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResetStatus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpGenExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationEvent As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmbEventID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCashEPF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCashEPF As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCompanyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCompanyID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblReInvAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpReInvAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents xtpManualEvent As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents lblMEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnManualBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnManualGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelManualID As Panel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents cmbManualEventID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcIncDistManual As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIncDistManual As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
