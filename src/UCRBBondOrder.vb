' Declares the designer-maintained half of a DevExpress user control: the disposal override, the
' grids, columns, editors and labels it holds, and a few private state fields. The Dispose
' override releases the component container before handing off to the base control. The grid
' views, columns and in-place editors are declared WithEvents, so handlers can bind to them with
' Handles clauses.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Ionic.Zip
Imports System.Data.Common
Imports ObreRo.RBond
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Transactions
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports FendarenCommonLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True) and only if
        ' it was created, because on the finalizer path other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, even when components is Nothing, so the base control always releases
        ' its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields raise events into Handles clauses; reassigning one detaches handlers from
    ''' the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcBondSellView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSellFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellAlloUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellWSMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellLimitChk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewCancelBondOrder As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccCancelSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelAllocateUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCancelMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MmEditRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gccPricetoClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellPricetoClient As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that grid columns use for their cells.
    ''' </summary>
    Friend WithEvents gccCmbRepID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LblCPName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDealerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccYieldToClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents calcBuyYieldtoClient As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CalcSellYieldtoClient As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcSellYieldtoClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcSellRepID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSellPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Dim at class level means Private; until set, these hold Nothing, False, 0 and False.
    ''' </summary>
    Dim sTrnMode As String
    Dim bInstruction As Boolean
    Private iTranMethod As Integer
    Dim bWSFlag As Boolean
    ''' <summary>
    ''' A typed DataTable from the service reference's dataset, Nothing until assigned, so check it
    ''' before reading rows.
    ''' </summary>
    Dim DTBndStock As FendarenServiceRef.RS_SDFBond.dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable

End Class
