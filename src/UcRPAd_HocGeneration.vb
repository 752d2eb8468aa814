' Declares the designer-held part of a DevExpress user control: its component container and
' dispose override, grid columns, several validation providers, a folder picker, a path combo box,
' an export-type lookup and a fund-mapping button. It also holds untyped validator fields, a
' fund-list criteria string and a user32 call that maps a window handle to its owning process.
Imports FendarenServiceRef
Imports ObreRo.clsEnum.EnumCommon
Imports ObreRo.clsValidation
Imports FendarenServiceRef.RS_CashService.DsProGenBo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObreRo.clsEnum
Imports DevExpress.XtraCharts
Imports DevExpress.DataProcessing.InMemoryDataProcessor


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose; when disposing is False, managed
        ' components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are freed even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these columns and controls through Handles clauses;
    ''' Friend makes them reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents gcBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCshMstAccruedVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcParcelID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each DXValidationProvider holds its own set of control rules and validates them as a group,
    ''' so each group can be checked on its own.
    ''' </summary>
    Friend WithEvents dvpBloomIntUFV As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpRollGL As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbPath As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dvpMarketCapNYield As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnEditSelectFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dvpISSHoldingReport As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpImpPriceExch4UT As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpMarginInterest As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpDailySchedulerReport As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbExportType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblExportType As DevExpress.XtraEditors.LabelControl

#Region "Declaration"

    ''' <summary>
    ''' These fields are typed as Object, so any member access on them is late-bound and resolved
    ''' only at run time.
    ''' </summary>
    Private objValidate As Object
    Private objValidateCsh As Object

    Private objValSplitFee As Object

    Private objValCurrencyShadow As Object
    Private objValBondSecurity As Object
    Private objValDEComputation As Object
    Private objValUpdateInvestmentType As Object

    Private sFundListCriteria As String

    Private objValFundFee As Object

    Private objValRollGL As Object
    Private objISSHoldingReport As Object

    Private objValiBloomIntUFV As Object

#End Region

    ''' <summary>
    ''' Declare members are implicitly Shared; the call returns the window's thread id and writes
    ''' the owning process id into lpdwProcessId.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
