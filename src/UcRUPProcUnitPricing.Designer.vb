Imports DevExpress.XtraEditors


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnReOpenUP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RadioGrpCloseFlag As RadioGroup
    Friend WithEvents CmbFundCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnCloseFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateEditPricingDate As DateEdit
    Friend WithEvents btnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpUnitPricing As GroupControl
    Friend WithEvents LblFundCycle As LabelControl
    Friend WithEvents LblPricingDate As LabelControl
    Friend WithEvents LblFundCode As LabelControl
    Friend WithEvents btnPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPricingMode As LabelControl
    Friend WithEvents cboPricingMode As ComboBoxEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents chkSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LastValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Frequency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BuyPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NAV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PriceChange As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckBS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckTB As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZero As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZeroAll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CloseFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents FundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents MemoEditGeneral As MemoEdit
    Friend WithEvents MemoEditSuccess As MemoEdit
    Friend WithEvents CheckAll As CheckEdit
    Friend WithEvents MemoEditFail As MemoEdit
    Friend WithEvents CheckAllFunds As CheckEdit
    Friend WithEvents BtnChangeDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckForeign As CheckEdit
    Friend WithEvents btnPriceChange As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUpdDormant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEODLock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Progress As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RPCloseUPProgress As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnMultiClassSDF As SimpleButton
    Friend WithEvents gvMultiClass As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMCValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCPriceChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCCloseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkZero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkTB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkBS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkZeroAll As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCLastValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCProgress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCBaseFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPMCCloseUPProgress As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents gccMCGrpValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnUPJournalSDF As SimpleButton
    Friend WithEvents btnUPMCCur As SimpleButton
    Friend WithEvents gccUnitRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckBFTB As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckVal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMCChkBFTB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseCurNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents RadioGrpUTFlag As RadioGroup
    Friend WithEvents RadioGrpUPType As RadioGroup
    Friend WithEvents TotalUnits As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTotalUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceChangeInPerc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMCPriceChangeInPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnFundIncDist As SimpleButton

    Private path As String
    Private sFile As String
    Private isOpen As Boolean
    Private bFMS As Boolean
    Private InvIndex As MyInvisibleIndexes
End Class
