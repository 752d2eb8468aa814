' Declares the designer-side half of a DevExpress user control: the WithEvents fields for its
' editors, grids, grid columns, panels and labels, plus a Dispose override that releases the
' designer's component container before the base control cleans up. Because every control field is
' WithEvents, Handles clauses anywhere in the partial class can bind to their events, and
' replacing a field's instance rewires those handlers automatically. No state is set here beyond
' the field slots themselves.
Imports DevExpress.XtraEditors
Imports FendarenClass
Imports FendarenSecurity.UserGroup
Imports System.ServiceModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports CR_CashMgnt.FIMmMasterHst
Imports CR_TrsrAnalysis.FIMmMasterRev
Imports DevExpress
Imports System.Data.SqlClient
Imports System
Imports System.Deployment
Imports System.Deployment.Application
Imports System.ComponentModel
Imports FendarenControls
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Import.Xls

Imports FendarenServiceRef
Imports FendarenClass.FundList
Imports System.Diagnostics
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaration"

#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container, since managed
        ' objects must not be touched from a finalizer; components stays Nothing when no component
        ' needing the container was added, so the check also prevents a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the XtraUserControl still frees its handle and
        ' child controls even when the container was skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared with a FendarenControls type rather than a DevExpress one. Any designer change must
    ''' keep that type so that members specific to it stay available.
    ''' </summary>
    Friend WithEvents cmbFundGrpCode As FendarenControls.FendarenLookUpEdit
    ''' <summary>
    ''' Each GridControl is only a host; the paired GridView lays out the rows, and the GridColumn
    ''' fields that follow are the columns those views show, so a renamed or removed column field
    ''' breaks any code that reads cells through it.
    ''' </summary>
    Friend WithEvents gcMMUpliftTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMMUpliftTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityOri As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcParcelID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is a shared in-place editor, so a setting changed here affects every grid
    ''' column that references it, not just one.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcReversal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcReversalInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents teRevRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceRevSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcReversalFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents deRevTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Like cmbFundGrpCode, this lookup keeps the FendarenControls type, and a designer change must
    ''' not swap it for a plain DevExpress editor.
    ''' </summary>
    Friend WithEvents cmbRevFundGrpCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRevLoad As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' This lookup also keeps the FendarenControls type and needs the same care under designer
    ''' edits.
    ''' </summary>
    Friend WithEvents cmbCustodianCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCustodian As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCshTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCshTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSelectRev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcqEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIntRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRevMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRevAmount As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemLookUpEdit gives grid cells a drop-down list of values rather than free
    ''' text, and only the columns that reference it use it.
    ''' </summary>
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' These fields keep the designer's generic names; renaming any of them means updating every
    ''' Handles clause and reference in the class, because WithEvents binding is by field name.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' CheckEdit values are read from the EditValue or Checked property at the point of use, so
    ''' these fields hold no state of their own beyond the control.
    ''' </summary>
    Friend WithEvents ceRevBackDated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceAutoSettle As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Field order in this list has no runtime effect, because none of these fields has an
    ''' initializer.
    ''' </summary>
    Friend WithEvents gcMsg As DevExpress.XtraGrid.Columns.GridColumn
End Class
