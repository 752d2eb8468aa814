' Holds the designer-declared members of a DevExpress user control for running transaction
' processes: two banded grids (an internal one and an external one), the process-option inputs
' (cycle, internal/external choice, business date, UT flag), a process button, mapping buttons and
' a validation provider. Dispose releases the designer's component container before handing off to
' the base control. Two private fields hold completion state that the rest of the class can share.
Imports System.Data
Imports System.Data.Odbc
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container; during
        ' finalization managed components are left alone, and the Nothing check covers a control
        ' whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs after the components are released, so the base control tears itself down whether or
        ' not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LblProcessType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' List control; what it shows depends on code outside this declaration.
    ''' </summary>
    Friend WithEvents ListExtUpload As DevExpress.XtraEditors.ListBoxControl
    ''' <summary>
    ''' Repository items are shared in-place editors that grid columns can reference; this one edits
    ''' a cell as a check box.
    ''' </summary>
    Friend WithEvents RP_ChkItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Draws a cell's value as a progress bar rather than as text.
    ''' </summary>
    Friend WithEvents RP_Status As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    ''' <summary>
    ''' Banded view, so its columns are grouped under the GridBand headers declared here.
    ''' </summary>
    Friend WithEvents GvTranInt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents Col_Tick As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_Item As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_Status As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_Total As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Band meant to group the count columns (Total, Done, Pending, Failed) under one header.
    ''' </summary>
    Friend WithEvents GridBandStatistic As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents Col_Done As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_Pending As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_Failed As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridTranInt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrpInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Col_Type As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_ProdType As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Col_WorkSheet As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBandProduct As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GrpProcessOption As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' DXValidationProvider checks the editors it is given rules for when validation is requested
    ''' and shows error icons beside invalid ones.
    ''' </summary>
    Friend WithEvents DvpTranProcess As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' Split container holding two resizable panels.
    ''' </summary>
    Friend WithEvents SplitCC As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents CmbCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnExternalManager As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnMapCashStockCode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFundCode As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' ComboBoxEdit whose chosen text is one of the process options.
    ''' </summary>
    Friend WithEvents CmbIntExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Second grid, with its own banded view declared next.
    ''' </summary>
    Friend WithEvents GridTranExt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvTranExt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GvColManager As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColFileExist As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColBndTotal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColBndDone As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColCshTotal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColCshDone As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColEqtTotal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GvColEqtDone As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Selection column; a check editor such as RepositoryItemCheckEdit1 can be attached to it.
    ''' </summary>
    Friend WithEvents GvColSelection As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridBandExtManager As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    ''' <summary>
    ''' Bands below group each asset's Total and Done columns under a separate header.
    ''' </summary>
    Friend WithEvents GridBandBnd As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandCash As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandEquity As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LblUTFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUTFlag As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Completion flag kept as instance state, so it persists across event handlers.
    ''' </summary>
    Private bCompleted As Boolean
    ''' <summary>
    ''' Completion counter; an Integer, so it starts at zero for each new control.
    ''' </summary>
    Private iCompletedCount As Integer

End Class
