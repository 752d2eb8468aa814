Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports Newtonsoft.Json
Imports FendarenCommonLib.MainFunctions
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenServiceRef.RS_Service
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PnlMain As Panel
    Friend WithEvents TblGrid As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCloseFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents BtnPrint As ToolStripButton
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents GridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents qValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BuyPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SellPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NAV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PriceChange As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckBS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckTB As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZero As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZeroAll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CloseFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents FundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripButtonNew As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripButtonRefresh As ToolStripButton
    Friend WithEvents ToolStripButtonExcel As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripButtonEdit As ToolStripButton
    Friend WithEvents ToolStripButtonDelete As ToolStripButton
    Friend WithEvents GridUPInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewUPInput As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsCreated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsReinvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarCreated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarReinvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInBy As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grpDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColDollarRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColSplit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColUnitOnly As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents xtcUPInput As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpUPInput As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpUPMCFundSwitch As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblSWTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents grpSWDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblSWValDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSWValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents ToolStripButtonSWNew As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolStripButtonSWRefresh As ToolStripButton
    Friend WithEvents ToolStripButtonSWEdit As ToolStripButton
    Friend WithEvents ToolStripButtonSWDelete As ToolStripButton
    Friend WithEvents ToolStripButtonSWExcel As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents gcFundSwitch As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundSwitch As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gvColSwitchFundFrom As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColSwitchFundTo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitTo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAmountFrom As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColSWKeyInDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvColSWKeyInBy As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColSwitchValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitFrom As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAmountTo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents lblSWRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColBaseFund As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCurPair As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColSwitchRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gvColDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColSettleDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColRedeemUnitOnly As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEqualCreditAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEqualCreditUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColContRedeemAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColContRedeemUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
