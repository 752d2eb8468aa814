' Declares the designer-built parts of a DevExpress user control for entering transfer records:
' lookup editors, numeric calc editors, date editors, a radio group, add, save and delete buttons,
' a grid whose columns show entered rows, and a validation provider for the editors. The Dispose
' override releases the designer's component container before the base control. Private fields
' hold working values that persist between the class's methods, including an Excel interop
' application reference, dates, rates and prices. A Win32 declaration is exposed for finding the
' process that owns a window.
Imports FendarenControls
Imports System.Math
Imports DevExpress.XtraSpreadsheet.Forms
Imports Microsoft.Office.Interop
Imports DevExpress.Utils.About
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base control still releases its handle and child
        ' controls even if disposing the component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, when disposing is
            ' True. During finalization, other managed objects may already be collected, so they
            ' are left alone. components stays Nothing if the designer added no container-owned
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach through Handles clauses.
    ''' Assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpTransfer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkTransferTo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbFundTran As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbMasterID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblUFV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcUFV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTransferType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTransferType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grpStockDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcStockDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPurchasePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository item that a grid column can use to show and edit boolean cells as check boxes.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Validation provider: rules registered for editors through it are checked together when it
    ''' validates, and failing editors are marked with an error icon.
    ''' </summary>
    Friend WithEvents dvpNull As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblTransferFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcTransferFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gcTransferFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtpTradeDt As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExcludeCost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tickExclude As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcExcludeCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDt As DevExpress.XtraEditors.DateEdit

#Region "Declaration"
    ''' <summary>
    ''' When set, this refers to a running Excel instance through COM interop.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private dtLCD As Date
    Private dtNCD As Date
    Private dtMatDate As Date
    Private dCoupon As Double
    Private iFreq As Integer
    Private iExcelBasis As Integer

    ''' <summary>
    ''' Class-level working values. Because they are fields, they persist between calls and event
    ''' handlers instead of being reset on each use.
    ''' </summary>
    Private transferType As String
    Private productType As String
    Private term As Integer
    Private row As DataRow
    Private preYield As Double
    Private newYield As Double
    Private prePrice As Double
    Private curPrice As Double
    Private newPrice As Double
    Private dtValueDate As Date
    Private dCashComponent As Double
    Private dNAVPerUnit As Double
    Private dTotUnit As Double
#End Region

    ''' <summary>
    ''' Win32 call that returns the ID of the thread that created window hWnd and writes the owning
    ''' process ID into lpdwProcessId, which is ByRef. A return of zero means the call failed.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
