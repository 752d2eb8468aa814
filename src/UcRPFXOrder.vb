' Designer-generated half of a DevExpress user control for entering FX orders. It declares the
' form's buttons, currency and settlement combo boxes, grid columns, grid cell editors and two
' validation providers, and disposes the designer's component container when the control is
' disposed.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still releases its own resources even if disposing
        ' the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and it stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets event handlers in the other partial file attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInstruction As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Repository items are editor templates that grid columns use for their cells, not controls
    ''' placed directly on the form.
    ''' </summary>
    Friend WithEvents cmbRepresentative As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GcProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GcPCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCurr2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCurr1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTreasuryDealer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTreasuryDealer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSettCurr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GcInstructionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCurOrdID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbSettleType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents pcExRate As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each DXValidationProvider checks only the controls registered with it, so the two sets of
    ''' rules can be validated independently.
    ''' </summary>
    Friend WithEvents dvpFXOrder As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpFXOrderWS As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

#Region "Declaration of Variables"

    'Variable for Placement table
    ''' <summary>
    ''' Both running totals start at 0 and are not reset by any code in this declaration block.
    ''' </summary>
    Dim dTotalAmt As Double

    ''' <summary>
    ''' This is the only public field, and it is Nothing until code assigns a table.
    ''' </summary>
    Public DTGrid As DataTable

    ''' <summary>
    ''' Dim at class level makes these fields Private, and both strings start as Nothing.
    ''' </summary>
    Dim strScreenCleared As String, hdrDone As String
    Dim dTotalOrder As Double

#End Region

End Class
