Partial Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents gcCashFlowInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GCBank As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvBank As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvActualBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvGLBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvEffectiveBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCapitalInOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCashDisplay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNewEdit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvInflow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvOutflow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdditionalCash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTrustee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpLoad As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ceCashProjection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvT3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ceCBCC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceTodayPlacement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvUnsettle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceExcludeUnsettle As DevExpress.XtraEditors.CheckEdit

End Class
