' Designer-generated part of a DevExpress user control that declares its controls and the private
' working state the rest of the class shares. The fields hold fund, agent and account codes with
' contra counterparts, a date range, order amounts, and order and breach tables, all starting at
' type defaults except the business date, sign and breach table.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Model
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gccSwitchFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTransferFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPRSContributeType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccPRSContributeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl

    Private DTOrder As DataTable
    Private sFundCode, sAgentcode, sAccountcode, sOriAccCode, sAccountName As String
    ''' <summary>
    ''' These three contra codes mirror the first three codes on the line above as separate fields,
    ''' so each side is set independently.
    ''' </summary>
    Private sFundCodeContra, sAgentCodeContra, sAccountCodeContra As String
    ''' <summary>
    ''' Declared without a size, these arrays stay Nothing until assigned, so indexing them earlier
    ''' throws.
    ''' </summary>
    Private objValidate() As Object
    Private objVisibleIndex() As Object
    Private dtStartDate, dtEndDate As Date
    ''' <summary>
    ''' These amounts start at zero, so a sum read before they are set gives zero rather than an
    ''' error.
    ''' </summary>
    Private dProceed, dUpFrontAmount, dCommAmount, dOrderUnit, dUpfrontGST As Double
    Private dUpfrontRebate, dCommAdj, dBankCharges As Double
    Private dOrderPrice As Double
    Private dCpgUpFrontAmt, dCpgCommAmt, dBaseCommRate As Double
    Private dCheckTotalUnit, dCheckTotalValue As Double
    Private bCalc As Boolean
    Private sBreachID As String
    Private iUpfrCalMethod, iSettLag As Integer
    Private reCalOnOff As String
    ''' <summary>
    ''' The business date the entry and enquiry dates start on.
    ''' </summary>
    Private g_dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Built empty with no columns when the control is created, unlike DTOrder, which stays Nothing
    ''' until assigned.
    ''' </summary>
    Private DTBreach As New DataTable
    ''' <summary>
    ''' The amounts already carry their sign (a redemption's are negative), so they are stored as they are.
    ''' </summary>
    Private iProceedSign As Integer = 1

End Class
