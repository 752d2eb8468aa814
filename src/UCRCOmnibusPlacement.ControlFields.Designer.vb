Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Menu
Imports FendarenControls

Partial Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPaymentEntity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcGroup As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvOmnibusGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCustodian As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInjectionWithdrawal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotalPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFIDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvOmnibusGroup2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundCode2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCustodian2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashAvailable2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInjectionWithdrawal2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacement2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankBalance2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnNewGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNewPlace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMaturity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRoundingOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRounding As System.Windows.Forms.ComboBox
    Friend WithEvents txtBalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBalanceOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGlobalLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTopUpNetWdl As DevExpress.XtraGrid.Columns.GridColumn
End Class
