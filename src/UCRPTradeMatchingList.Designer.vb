Imports System.Data.SqlClient
Imports System.ServiceModel
Imports DevExpress.Data
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab
Imports PdfSharp
Imports FendarenCommonLib.DBUtil
Imports FendarenCommonLib.Util
Imports FendarenMultilingual
Imports ObreRo.frmSecurityInfo
Imports ObreRo.obreRoService
Imports FendarenControls
Imports Ionic.Zip
Imports DevExpress.XtraSpreadsheet.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PnLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabTransaction As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageMatch As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridMatch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMatch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnFilterMatch As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridBroker As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBroker As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColBrokerBIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDealPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBlockQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBlockGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColQty_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGP_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNP_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBF_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCF_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSD_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGST_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAI_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBICCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClientBIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gvColFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCmbMatch As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents gvColQty_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGP_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNP_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBF_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCF_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSD_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGST_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAI_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRefCTMID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnConfirmMatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColQtyMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGPMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNPMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBFMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCFMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSDMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGSTMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAIMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrpFilterByMatchStatus As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkFilterMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChkFilterToleranceMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterToleranceMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterForceMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterForceMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterPending As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterPending As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblChkFilterNotMatch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterNotMatch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GrpOption As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gvColAlloID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPageMatched As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridMatchedTrade As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMatchedTrade As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColMatchedMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents gvColMatchedBrokerBIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedDealPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedGP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedNP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedBF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedCF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedSD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedAI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedClientBIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedBlockQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColmatchedBlockGP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOF_Int As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOF_Ext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOFMatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMatchedOF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemBtnAction As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBlockID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblSubtitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnCTMReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnBroker As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColTranCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblLocalForeign As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbLocalForeign As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLocalTranCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnMatchFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnMatchStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblReminder As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColDealPriceExt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDateExt As DevExpress.XtraGrid.Columns.GridColumn

    Dim sNewStocks As String

End Class
