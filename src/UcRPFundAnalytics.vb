' Declares the controls of a DevExpress user control that the Windows Form Designer manages: a
' text box, a dock panel, a tabbed document, several labels, two buttons and a radio group. It
' also declares private state for the control's logic: two strings, a date, arrays of grids, grid
' views, dock panels and charts, a typed data table from the imported namespace, a menu item array
' and an object field.
Imports FendarenServiceRef.RS_RadarDerivative.dsProRskPa

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses, and assigning a new
    ''' instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtCapitalInOut As DevExpress.XtraEditors.TextEdit
    Friend WithEvents panelContainer2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents Document3 As DevExpress.XtraBars.Docking2010.Views.Tabbed.Document
    Friend WithEvents lblEstimatedCost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewInvAmtT1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExInv As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewInv As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExInvAmtT1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCashBal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCashBalAmtT1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRebalanceSel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRebalanceAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRebalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgReBalT As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblNewInvAmtT2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExInvAmtT2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCashBalAmtT2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT1 As DevExpress.XtraEditors.LabelControl

    Private sSimMethod, sSimName As String
    Private dtSamStartDate As Date
    Private sCol As String
    ''' <summary>
    ''' These arrays start as Nothing, so each must be sized with ReDim or assigned before any
    ''' element is read.
    ''' </summary>
    Private arGC() As DevExpress.XtraGrid.GridControl
    Private arGV() As DevExpress.XtraGrid.Views.Grid.GridView
    Private arDP(), arDPC() As DevExpress.XtraBars.Docking.DockPanel
    Private arFACC() As DevExpress.XtraCharts.ChartControl
    Private DTRTN As pGetSimDailyStockRtnDataTable
    Private menuItems() As DevExpress.Utils.Menu.DXMenuItem

    ''' <summary>
    ''' Typed only as Object, so using its members needs a cast or late binding.
    ''' </summary>
    Private _arF As Object
End Class
