' Designer-side declaration of a DevExpress user control for entering dividend and income
' adjustments. It disposes its component container, then declares text, date, check, button and
' label editors, a set of grid columns, and private fields that hold dates, rates, FC and SC
' amounts and totals. The fields have no initializers, so each keeps its type's default until
' other code assigns it.
Imports System.Net.Http
Imports FendarenServiceRef
Imports FendarenControls.InputControls


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only on an explicit Dispose call. On the finalizer path other
        ' managed objects must not be touched. The Nothing check covers a designer that created no
        ' non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the control's handle and child controls are always
        ' released, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events.
    ''' Assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnSaveSett As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDividendTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxExemp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrossDividend As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' These GridColumn fields only name columns. Nothing here binds them to a grid view or a data
    ''' source.
    ''' </summary>
    Friend WithEvents TranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SCGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SettFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCummFV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFCIncPur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCIncPur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFCIncPur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSCIncPur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSplit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSplit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAutoAdjust As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Holding As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' With no initializers, the Double fields start at 0, the String fields at Nothing and the
    ''' Date fields at Date.MinValue.
    ''' </summary>
    Private dtAccDate As DateTime
    Private dtPickDate As DateTime
    Private f_dCummFV As Double
    Private c_dCummFV As Double
    Private c_dSCToFC As Double
    Private c_dFCToSC As Double
    Private dTranFXGnl As Double
    Private dTranSCControl As Double
    Private dTranPreAcq As Double
    Private dTranAmortAccre As Double
    Private dTranEspenses As Double
    Private c_dSplTaxGrossProceed As Double
    Private c_dExchgRate As Double
    Private cFrietDividendRate As Double
    Private cFrietTEDividendRate As Double
    Private cFrietTax As Double
    ''' <summary>
    ''' VB string comparison with = treats Nothing as equal to "", so an unset c_TransCode compares
    ''' equal to an empty code.
    ''' </summary>
    Private c_TransCode As String
    ''' <summary>
    ''' The c_SC and c_FC fields form matching pairs for gross proceed, net proceed, taxable and
    ''' exempt gross proceed, other charges, tax amount and IncPur. They line up with the
    ''' txtSCIncPur and txtFCIncPur editors.
    ''' </summary>
    Private c_SCGrossProceed As Double
    Private c_SCNetProceed As Double
    Private c_SCTaxGrossProceed As Double
    Private c_SCTaxExeGrossProceed As Double
    Private c_SCOtherCharges As Double
    Private c_SCTaxAmount As Double
    Private c_SCIncPur As Double
    Private c_ExchangeRate As Double
    Private c_FCGrossProceed As Double
    Private c_FCNetProceed As Double
    Private c_FCTaxGrossProceed As Double
    Private c_FCTaxExeGrossProceed As Double
    Private c_FCOtherCharges As Double
    Private c_FCTaxAmount As Double
    Private c_FCIncPur As Double
    Private c_Diff As Double
    ''' <summary>
    ''' Until assigned, c_AccDate and c_RevDate hold Date.MinValue, which is midnight on 1 January
    ''' of year 1.
    ''' </summary>
    Private c_AccDate As Date
    Private c_RevDate As Date
    Private c_GrossDiv As Double
    Private c_TaxExeDiv As Double
    Private c_DivTax As Double
    Private c_Holding As Double
    Private c_Remarks As String
    ''' <summary>
    ''' These c_Tran fields carry the same suffixes as the dTran fields above: PreAcq, FXGnl,
    ''' SCControl, AmortAccre and Espenses.
    ''' </summary>
    Private c_TranPreAcq As Double
    Private c_TranFXGnl As Double
    Private c_TranSCControl As Double
    Private c_TranAmortAccre As Double
    Private c_TranEspenses As Double


End Class
