<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XtraTabCorpEvt As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageCorpEvtEntry As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControlLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpCorpEvtRatio As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTotalUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewHoldingWillBe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFor2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBonusUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblYouWillGet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRatio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTotalUnit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOldUnit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewBonusUnit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOldUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioGroupRatio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GrpCorpEvtDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboHoldBasis As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblHoldingBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentEntryMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSwitch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbEvtDeclareID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ChkNewEvt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTranDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtDeclareDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTranDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbTranCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblExeTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDeclarationDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTransactionCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEvtDeclareID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpCorpEvtRounding As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MemoEditRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cboRoundingDecPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboRoundingOpt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRoundingDecPoint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRoundingOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnCorpNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCorpSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPageCorpEvtPreview As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlCorp As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewAfCorp As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gbAfCorpEvt As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gcAfCorpFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpStockCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpTranUFV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcAfCorpTranCostSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpHolding As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpCostSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpCostFC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpPrevUFV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpPRevCostFC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpPrevCostSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridControlCurrent As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gbCurrHolding As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitFaceValue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCostSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCostFC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcAfMasterID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents lblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcPrice As DevExpress.XtraEditors.CalcEdit

    Private sTmpEvtID As String
    Private sStockCode As String
    Private sEvtID As String
End Class
