' Holds the designer-declared side of a partial DevExpress user control. It sets up disposal of
' the control's component container and declares WithEvents references to its buttons, grid
' columns, lookup and calculator repository editors, panels, labels and a tray notify icon. It
' also declares three Boolean flags and an object array as class-level state, which other code of
' the class can read and set.
Imports DevExpress.Utils
Imports FendarenCommonLib.FendarenConst
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenGST
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True)
            ' and only when the container was created; the finalizer path skips this step.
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
    ''' WithEvents lets event handlers attach to these controls through Handles clauses; reassigning
    ''' a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNewEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCrDRNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCurr As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbPmtType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbPmtRecType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcMainGSTAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMainServAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcMainGSTAmtEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcMainServAmtEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents pcButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAllRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDefaultRmk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDefaultRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gcColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents pcDefaultRemark As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcServ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbTaxCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCPGSTNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCP As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents lblReminder As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level makes these Private fields, and each Boolean starts as False until code
    ''' sets it.
    ''' </summary>
    Dim bNew As Boolean
    Dim bEdit As Boolean
    Dim bSearch As Boolean
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until it is assigned or ReDim'd, and
    ''' indexing it before that throws.
    ''' </summary>
    Dim objValidateSave() As Object

End Class
