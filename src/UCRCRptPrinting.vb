' Declares the designer half of a partial DevExpress XtraUserControl: the controls it holds as
' fields and how the control is torn down. The fields form a trustee selector (radio button,
' lookup and label), a placement-printing area with a flag text box and a print-all button, and a
' holding tab with a grid, a fund lookup, history and maturity date editors, and load and print
' buttons on panels. Column fields prefixed GvPD and GvHd describe grid-view columns. On Dispose
' the component container is released before the base control.
Imports DevExpress.XtraCharts.Designer
Imports FendarenServiceRef.RS_RadarCash
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports FendarenControls
Imports FendarenCommonLib.rkcLibOnePortfolio
Imports FendarenCommonLib
Imports FendarenServiceRef
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRCRptPrinting
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps finalizer-time calls from touching managed objects, and
        ' components stays Nothing when the designer adds no non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposes every component the designer registered in the container before the base
            ' control tears down its child controls.
            components.Dispose()
        End If
        ' This runs on both paths so the base control always releases its own handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents, so any handler with a Handles clause on one of them is
    ''' attached automatically. Assigning a new object to such a field detaches those handlers from
    ''' the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents rbTrustee As RadioButton
    ''' <summary>
    ''' cmbTrustee, together with rbTrustee and lblTrustee, forms the trustee selection group.
    ''' </summary>
    Friend WithEvents cmbTrustee As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTrustee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPrintPageFlagPlacement As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GvPDInterestDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCFNomineeTrustee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintPlacementAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvPDFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TPHolding As TabPage
    ''' <summary>
    ''' GCHolding is the DevExpress grid control and GvHolding its grid view, both hosted on the
    ''' WinForms TabPage TPHolding; the GvHd-prefixed columns below share this holding naming group.
    ''' </summary>
    Friend WithEvents GCHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvHdFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvHdTrustee As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' GridView4 and GridColumn26 through GridColumn28 keep designer default names, so their names
    ''' do not show their role.
    ''' </summary>
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel6 As Panel
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundHolding As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnPrintHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLoadHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvPDCounterPartyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPDPlacementAdjustment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPDPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' dtHistoryDate and dtMaturityDate are DevExpress DateEdit fields, each declared next to its
    ''' own label.
    ''' </summary>
    Friend WithEvents dtHistoryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblHoldingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvHdUTFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvHdMoneyMarketType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvDealerKeyInBy As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' GvTrustee sits apart from the grouped grid column fields and carries no view prefix, so its
    ''' owning view cannot be read from its name.
    ''' </summary>
    Friend WithEvents GvTrustee As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' logoImage is a plain Private field rather than a designer control, so it raises no handled
    ''' events and is not added to components.
    ''' </summary>
    Private logoImage As Image

End Class
