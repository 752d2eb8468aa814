' Declares the controls, grid columns and repository editors of a DevExpress user control as
' WithEvents fields, so handlers declared with Handles can bind to their events, and frees the
' designer's component container on disposal. Three private fields hold per-instance state: a
' String, an Object array and a Date.
Imports DevExpress.XtraBars
Imports FendarenControls
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gccAllocateUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFixedRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates that grid columns reference, so one instance can serve
    ''' many cells.
    ''' </summary>
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CalcRate As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents cmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents txtEndMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStartMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNotation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFloatIndex As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gccVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccVetoErr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Until assigned, these three fields hold Nothing, Nothing and Date.MinValue.
    ''' </summary>
    Private sTrnMode As String
    Private objStockCode() As Object

    Private dtPurchaseDate As Date

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not during finalization, and
        ' it is Nothing when the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the base control's cleanup still happens when
        ' components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
