' Declares the designer-side part of a user control: its editor controls and its private stock,
' transaction and date fields. Dispose releases the designer's component container first, then
' lets the base control clean up. A second set of fields and controls, with the _UI suffix, runs
' alongside the plain ones.
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcUTFMatching

    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, not from the finalizer, and
        ' only if a container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the base control always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents lblSettleDate_UI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate_UI As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate_UI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate_UI As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode_UI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbTrnCode_UI As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcFinalPrice_UI As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents meStockName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents meStockName_UI As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dvpUI As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

    ''' <summary>
    ''' Strings start as Nothing and Date fields as Date.MinValue until assigned.
    ''' </summary>
    Private sTrnCode As String
    Private gridviews() As GridColumn
    Private sStockCode As String
    Private sStockName As String
    Private sTrnGrp As String
    Private sUTFOrderID As String
    Private sSelCPCode As String
    Private dtValueDate As Date
    Private sStockCode_UI As String
    Private sStockName_UI As String
    Private sTrnGrp_UI As String
    Private dtValueDate_UI As Date

End Class
