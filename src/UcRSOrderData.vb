' Declares the designer-managed half of a stock order user control: a group box with a stock
' lookup and label, an order grid with its columns and text editors, a button panel, and a panel
' with two label pairs for amounts. Dispose releases the designer's component container before the
' base control cleans up. The class-level typed data table is the one piece of state that other
' members of the partial class can share.
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit Dispose, not from finalization, and the
        ' container may be Nothing when no non-visual components were ever added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the control's window handle
        ' and child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses elsewhere in the class attach to
    ''' them, and assigning a new instance to one of these fields moves those handlers to the new
    ''' object.
    ''' </summary>
    Friend WithEvents GrpStock As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridOrder As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUpdatedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These repository text-edit items only hold in-place editor settings; a grid column uses one
    ''' only when it is assigned as that column's editor.
    ''' </summary>
    Friend WithEvents TxtOrderPrice As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TxtOrderQty As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TxtAlloPrice As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents TxtAlloQty As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColERate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCurrentHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnIncreaseLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnDailyPurchaseThreshold As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblNPTAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPLAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNPT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColOrderBreachID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBuySell As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderQtyDisplay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQtyDisplay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnToBloomberg As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes this a Private field of the typed position-transaction table,
    ''' visible to every part of this partial class; it stays Nothing until some code assigns a
    ''' table to it.
    ''' </summary>
    Dim DTStock As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
End Class
