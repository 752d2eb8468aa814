' Declares the editors, grid columns, validation providers and tab pages of a DevExpress user
' control, along with a few instance fields, and releases its component container on disposal. The
' controls are Friend and WithEvents, so any code in this partial class can set them up and bind
' handlers to their events. The fields keep state between calls to the class's methods. Disposal
' hands managed cleanup to the component container first and then to the base control.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Imports FendarenServiceRef.RS_RadarPortFolio.DsPortFolio
Imports FendarenServiceRef.RS_RadarPortFolio.DsReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPBNDEarlyMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this class attach to a column's events through a Handles
    ''' clause, and Friend lets other code in the same assembly reach the column.
    ''' </summary>
    Friend WithEvents gccAFFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPreAcqSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPreAcqFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFAmortYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFValMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFCshMstAcrVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFExFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelVoucherID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVoucherID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    ''' <summary>
    ''' Each DXValidationProvider keeps its own set of editor rules, so calling Validate on one
    ''' provider checks only the editors registered with it and leaves the other three groups
    ''' untouched.
    ''' </summary>
    Friend WithEvents dvpFilter As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpCshAcrVal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpValMethod As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents chkMatDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xtpMPRate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelRefPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAmortYTM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmortYTM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPurchaseYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPurchaseYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xtpMPDateNOther As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cmbCshAcrVal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkCashAcrVal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkValMethod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbValMethod As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelCashAcrVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelValMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelExFaceValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkImpairment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtExFaceValue As DevExpress.XtraEditors.TextEdit

    '-----------------------------------------------------------------------
    ' Global variables
    Dim sProdType As String
    ''' <summary>
    ''' A class-level Dim is Private and belongs to the instance, so this field and the three after
    ''' it are shared by every method of the class and start as Nothing until something assigns
    ''' them.
    ''' </summary>
    Dim sGridColList As String
    ''' <summary>
    ''' A typed data table from the imported dataset namespaces, held as Nothing until it is filled,
    ''' so any reader has to handle the unassigned case.
    ''' </summary>
    Dim DTHolBef As BoAAAPositionMstHstDataTable
    ''' <summary>
    ''' This array is declared without bounds, so it is Nothing rather than empty until a ReDim or
    ''' an assignment gives it elements.
    ''' </summary>
    Dim objXImp() As Object

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when a finalizer makes the call, and then managed objects
        ' must not be touched. The container can also be Nothing if no component was ever placed
        ' in it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the control still releases its own resources even
        ' when there was no container to dispose.
        MyBase.Dispose(disposing)
    End Sub
End Class
