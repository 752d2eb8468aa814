' Declares the designer half of a DevExpress user control: its component container and disposal,
' grid columns, a validation provider, text-edit repository items, a note label and five typed
' data tables that hold the control's state.
Imports FendarenMultilingual.Multilingual
Imports System.Transactions
Imports FendarenCommon.Security.EncryptionManagement
Imports System.Data.SqlClient
Imports FendarenCommon.OnePortfolio.Constants
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommon.FendarenUtility.Formatting
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports FendarenCommon.Notifications.ErrorDisplay.ErrorDisplayEngine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, that is, on an explicit Dispose
        ' call rather than finalization; components stays Nothing if the designer added no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents gccBFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpBatchCorpEvt As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccBStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCN As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtBCN As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblBatchNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccContractNote As DevExpress.XtraGrid.Columns.GridColumn

    Private DTO As FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.v_BoAAAPositionTrnDataTable
    ''' <summary>
    ''' These four tables share one typed schema and stay Nothing until assigned.
    ''' </summary>
    Private DTS As FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable
    Private DTSO As FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable
    Private DTSB As FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable
    Private DTSOB As FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable
End Class
