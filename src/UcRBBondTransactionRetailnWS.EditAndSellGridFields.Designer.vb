Partial Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl


    Friend WithEvents calcYieldcalc As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFrequency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBondSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcBondTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcBondEditView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcEditFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditUnitFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditMV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEditAdj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lbltext As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnListHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcBondSellView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSellUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellAlloUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellAccInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellAdj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblLongTerm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLongTerm As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSettCurr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSettCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBreachLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUploadedTrn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLimitChk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellLimitChk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditTranMode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEditVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEditLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccSellExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEditExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem

End Class
