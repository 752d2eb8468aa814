' Windows Forms designer half of a DevExpress user control for linked orders. It declares the
' editors the form uses: strike-price, pip-spread, price-multiple and price calculators; currency
' and underlying-asset lookups; a linked-type radio group; a tab control with linked-note and DCI
' pages; a validation provider; grid columns; and a refresh button. It also holds form-level
' working state: object arrays, client and currency codes, mode and status strings, and an order
' total. Dispose frees the designer's component container before the base control cleans up.
Imports ObreRo.ServiceRef
Imports FendarenUIControls
Imports FendarenControls
Imports FendarenHelper
Imports FendarenCommon
Imports DevExpress.XtraEditors
Imports System.Runtime.ExceptionServices
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Math
Imports DevExpress.XtraTreeList
Imports JobLog
Imports System.Transactions
Imports FendarenCommonLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is created only when the designer adds components, so the null check
        ' avoids a failure on forms without them. The base Dispose still runs on every path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents calcStrikePrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblStrikePrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAltCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTenor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPipSpread As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents xtcLnkOrder As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbUnderlyingAsset As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblUnderlyingAsset As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmRemakrs As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmbSettCurr As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSettleCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdgLinkedType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents xtcLinkedType As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpLinkedNote As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpDCI As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents dvpLNKOrder As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblPriceMultiple As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPriceMultiple As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents grpOrderAllo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbExcelBasis As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblExcelBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcLNPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblLNPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccVetoErr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' These unsized arrays stay Nothing until code assigns them, so reading them first would fail.
    ''' </summary>
    Dim objValidate() As Object
    Dim objWS() As Object
    Dim objWSGrid() As Object
    Dim objGrid() As Object
    Dim sFundClientName As String
    Dim sFundClientCode As String
    Dim sBaseCurr As String
    Dim sQuoteCurr As String
    Dim sMode As String
    ''' <summary>
    ''' A Double field starts at zero until a total is stored.
    ''' </summary>
    Dim dTotalOrder As Double
    ''' <summary>
    ''' Field initializers run in declaration order on every construction, so each new control calls
    ''' the utility service here.
    ''' </summary>
    Dim sGlobalCurrency As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' This depends on the field above already holding the global currency code, which the
    ''' declaration order guarantees.
    ''' </summary>
    Dim sGlobalCountryCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurrency, "")
    Dim sPending As String
    Dim sUploaded As String
    Dim sFailed As String
    Dim sDerType As String
    Dim sTrnCode As String = "LP"
    Dim sCol As String
End Class
