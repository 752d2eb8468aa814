' Designer-managed part of a DevExpress user control that declares its text, date, radio-group,
' label, panel and grid-column fields and disposes the designer's component container. It also
' holds a few private string, number and array fields, all starting at their language defaults
' until code assigns them.
Imports FendarenControls
Imports ObreRo.RiskkEnums
Imports RiskkCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucRPDevMultipurpose
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' if the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container exists, so the control's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
    ''' makes the controls reachable anywhere in the assembly.
    ''' </summary>
    Friend WithEvents TxtOtherFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtxDerType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelDerType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCouponRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCouponRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCouponPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCpnPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelOtherFeePerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOtherFeePerc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioCloseBy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelCloseBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMultiplier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelMultiplier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccCurrentHolding As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' These fields hold Nothing or 0 until assigned, so any division by dDenom needs it set to a
    ''' nonzero value first.
    ''' </summary>
    Private sCallPut As String
    Private dMstCost As Double
    Private dMstUnit As Double
    Private arObjEnable As Object()
    Private sCol As String   'this variable used for conditioning field name for Expenses, ExchgRate and Comm% columns

    Private dDenom As Double

End Class
