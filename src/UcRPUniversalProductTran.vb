' Holds the designer-managed half of an XtraUserControl for a product transaction entry form. It
' declares the form's editors, lookups, grid columns, buttons and a validation provider as
' WithEvents fields, together with private per-instance state. Dispose releases the designer's
' component container before handing off to the base control. The Date, Boolean, numeric and
' reference fields start at their type defaults, so they must be assigned before their values mean
' anything.
Imports System.ServiceModel
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports FendarenServiceRef.ServiceClient
Imports FendarenControls
Imports FendarenCommonLib
Imports FendarenCommonLib.FendarenCommonClass
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenMultilingual.Language

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call (disposing True) and only when
        ' the designer actually created the container; during finalization other managed objects
        ' may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the control's own handle and child controls are
        ' released even when no component container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind with Handles clauses, and Friend access lets other code
    ''' in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents lblPmtFormula As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl1stPmtDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpLCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtInterestRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbPmtFormula As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpFirstPmtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtFrequency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbExcelBasis As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gbAllocation As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' These GridColumn fields belong to a grid view and define which columns that view shows.
    ''' </summary>
    Friend WithEvents gccUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpenses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkNew As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNewStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAssetAccType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAssetAccType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRemarks As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccLimitFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccThreshold As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' DXValidationProvider checks the rules attached to individual editors and marks the editors
    ''' that fail with error icons.
    ''' </summary>
    Friend WithEvents dvpGEN As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnTrnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Form state: Date fields start at Date.MinValue, Booleans at False, the Double and Integer at
    ''' zero, and Strings, the DataTable and the Object field at Nothing.
    ''' </summary>
    Private dtBizDate As Date
    Private sGlobalCurr As String
    Private sGlobalCountryCode As String
    Private DTUPT As DataTable
    Private bNew As Boolean
    Private bCalc As Boolean
    Private sParcelID As String
    ''' <summary>
    ''' Declared as Object rather than String, so it can hold any value, and reading it as text
    ''' requires a conversion.
    ''' </summary>
    Private sTrnCode As Object
    Private dtPurchaseDate As Date
    Private iSign As Integer
    Private bVeto As Boolean
    Private dTotalUnit As Double
    Private bLimitCheck As Boolean
    Private bThreshold As Boolean
    Private sTrnMode As String
    ''' <summary>
    ''' These arrays are declared without a size, so they are Nothing until assigned, and indexing
    ''' them before then throws NullReferenceException.
    ''' </summary>
    Private objOptionalCtrl() As Object
    Private objComCtrl() As Object
    Private objClose() As Object
    Private objEdit() As Object
    Private bStockCodeCreated As Boolean

End Class
