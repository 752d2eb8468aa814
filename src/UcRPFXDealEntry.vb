' Declares the designer-generated controls of a deal-entry user control: grid columns with their
' in-place editors for currency pair, exchange rates, settlement and client details, a
' wholesale-rate panel, buttons, two validation providers and a list for Excel upload errors.
' WithEvents on these fields lets Handles clauses in the class bind to their events. Beyond the
' controls, it holds working state, an Excel automation reference and a Win32 import that maps a
' window handle to its owning process ID.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet.Compatibility.PublicEnums
Imports AxFPUSOFTCOMLib
Imports Excel = Microsoft.Office.Interop.Excel
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenCommonLib.LibUI
Imports FendarenCommonLib
Imports FendarenCommonLib.LibApp
Imports FendarenCommonLib.LibData
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
Imports DevExpress.Data
Imports FendarenServiceRef

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base control is disposed even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), not on
            ' the finalizer path. The container stays Nothing when the designer added no
            ' non-visual components, which is why it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GcRetailAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GcRetailExRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GcRetailSettledAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GcProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcClientRegion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcClientType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcPCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbRepresentative As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GcInstructionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCurOrdID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbSettleType As ComboBoxEdit
    Friend WithEvents pcExRate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWSRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnReverse As SimpleButton
    Friend WithEvents lblFOBOIndicator As LabelControl
    Friend WithEvents chkAutoSettle As CheckEdit
    Friend WithEvents GcEventID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each DXValidationProvider keeps its own set of rules and validates independently, so one set
    ''' of editors can be checked without triggering the other.
    ''' </summary>
    Friend WithEvents dvpFXDeal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpFXDealWS As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnImport As SimpleButton
    Friend WithEvents grpUploadErrorList As GroupControl
    Friend WithEvents ListBoxExcelUpload As ListBoxControl
    Friend WithEvents GcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates that grid columns use for in-place editing, so one
    ''' instance can serve every cell of a column.
    ''' </summary>
    Friend WithEvents cmbCurrencyPair As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbCPCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbTrnCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' These strings start as Nothing until assigned.
    ''' </summary>
    Private strScreenCleared As String
    Private hdrDone As String
    Private dTotalAmt As Double
    Public DTGrid As DataTable

    Private sCol As String
    ''' <summary>
    ''' These arrays are declared without a size, so each is Nothing until assigned, and any
    ''' indexing needs an assignment first.
    ''' </summary>
    Private objFO() As Object
    Private objBO() As Object
    Private objAll() As Object
    Private objNormal() As Object
    Private objWS() As Object, objImport() As Object
    Private objValidate() As Object, objValidateWS() As Object
    Private xlApp As Excel.Application
    ''' <summary>
    ''' Excel's window handle, read by RunProcess while Excel still runs, so the process can be
    ''' found and ended after Quit.
    ''' </summary>
    Private ipExcelHwnd As IntPtr
    ''' <summary>
    ''' Starts False, as every Boolean field does.
    ''' </summary>
    Private bImport As Boolean

    ''' <summary>
    ''' Given a window handle, this Win32 call writes the owning process ID into lpdwProcessId
    ''' through the ByRef parameter and returns the creating thread's ID, or zero if the handle is
    ''' not valid.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
End Class
