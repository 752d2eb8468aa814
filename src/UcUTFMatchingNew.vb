' A DevExpress user control's designer half: it declares the child editors, labels, panels,
' buttons and a grid column as WithEvents fields, plus private per-instance values. Dispose
' releases the designer's component container before handing off to the base control, so teardown
' of owned components happens exactly once through the base chain.
Imports FendarenCommonLib.Common
Imports FendarenControls
Imports FendarenCommonLib.CV_Common
Imports FendarenMultilingual
Imports DevExpress.XtraGrid.Columns
Imports System.Runtime.Remoting
Imports FendarenCommonLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the disposing path touches the container; on the finalizer path (disposing False)
        ' managed components are left alone, and the container stays Nothing if no component
        ' needed one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base XtraUserControl always releases its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events; Friend exposes them within the assembly.
    ''' </summary>
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grpRetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRetailPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcRetailPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents grpTotal As DevExpress.XtraEditors.GroupControl
    Friend WithEvents calcSumGrossProceed As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSumNetInvAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSumServiceFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSumBankCharges As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSumUpfrontCharge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSumGProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSettleGroup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pProcess As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalcSumGSTAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These fields lack WithEvents, so no Handles clause can bind to them; they are Nothing until
    ''' assigned.
    ''' </summary>
    Private sTrnCode As String
    Private gridviews() As DevExpress.XtraGrid.Columns.GridColumn
    Private sStockCode As String
    Private sStockName As String
    Private sTrnGrp As String
    Private sUTFOrderID As String
    Private sSelCPCode As String
    ''' <summary>
    ''' Date is a value type, so this holds the default Date rather than Nothing until set.
    ''' </summary>
    Private dtValueDate As Date
End Class
