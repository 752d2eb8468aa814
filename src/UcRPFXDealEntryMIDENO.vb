' Declares the designer-managed fields of a DevExpress user control: grid columns, lookup and
' calculator editors, buttons, labels and check boxes. It also declares the control's private
' state: a public grid DataTable, six object arrays, an Excel interop application and a user32
' import. Dispose releases the designer's component container before handing off to the base
' control.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports FendarenServiceRef
Imports ObreRo.clsGlobal
Imports FendarenCommonLib.cCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed component
            ' container is left alone.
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
    ''' WithEvents lets any method with a Handles clause on one of these fields attach to the
    ''' control as soon as the field is assigned.
    ''' </summary>
    Friend WithEvents cmbRepresentative As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GcInstructionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCurOrdID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcExRate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblExchRate1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcRate1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents GcEventID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each DXValidationProvider checks only the controls registered with it, so the two providers
    ''' hold separate sets of rules.
    ''' </summary>
    Friend WithEvents dvpFXDeal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpFXDealWS As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCurrencyPair As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbCPCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbTrnCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CalcRate2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundGrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTreasuryDealer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTreasuryDealer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroupID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDealNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDealer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDealer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAutoSettle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblExchRate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFOBOIndicator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAutoDistribute As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GcAdvisorAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents chkManualEdit As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' A class-level Dim is private; these strings start as Nothing and dTotalAmt starts at 0 until
    ''' assigned.
    ''' </summary>
    Dim strScreenCleared As String
    Dim hdrDone As String
    Dim dTotalAmt As Double

    ''' <summary>
    ''' Being Public, DTGrid can be read or replaced from outside the control, and it stays Nothing
    ''' until something assigns it.
    ''' </summary>
    Public DTGrid As DataTable

    Dim sCol As String

    ''' <summary>
    ''' These arrays are declared without a size, so each is Nothing until an array is assigned to
    ''' it.
    ''' </summary>
    Private objFO() As Object
    Private objBO() As Object
    Private objAll() As Object
    Private objNormal() As Object
    Private objWS() As Object
    Private objImport() As Object

    ''' <summary>
    ''' Holds a COM Excel Application object through Office interop.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application

    Private bEdit As Boolean

    ''' <summary>
    ''' The Win32 GetWindowThreadProcessId call returns the ID of the thread that created hWnd and
    ''' writes the owning process ID into lpdwProcessId by reference.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" _
    (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
