' Holds the designer half of a DevExpress XtraForm partial class: its `Dispose` override and the
' control fields for grid columns, lookup edits, labels, a button and a check box. Declaring the
' fields `WithEvents` lets event handlers attach to them through `Handles` clauses.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.Spreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' `disposing` is True only for an explicit `Dispose` call, not for finalization, so
        ' managed components are released only then. `components` stays Nothing when the form
        ' holds no designer components, so the null check prevents a `NullReferenceException`.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources, even during
        ' finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These columns belong to a grid view, and the column objects themselves hold no data.
    ''' </summary>
    Friend WithEvents gvExpWrapFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPayCurr As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The lookup edits and their label controls are declared in pairs.
    ''' </summary>
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCounterParty As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPayCurr As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPayCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSettCurr As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' This is a `CheckEdit`, so its state is a checked value that other code can read.
    ''' </summary>
    Friend WithEvents ceSelectGF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gvMngFeeTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCustFeeTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPerfFeeTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvWrapFeeTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvHandlingChargesMYR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSSTAmountMYR As DevExpress.XtraGrid.Columns.GridColumn

    '---------------------------------------------- Global Variables -------------------------------------------------------

End Class
