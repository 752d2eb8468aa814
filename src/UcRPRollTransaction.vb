' A roll-transaction user control, built on a DevExpress control, holds the panels for two steps,
' a right-hand pending group with a list button and a roll-type label, an info flyout with its
' label and button, a radio group, a lookup editor and four validation providers. WithEvents lets
' Handles clauses bind to these fields' events. Dispose frees the component container before the
' base control cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pcRollItems As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnStep1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents fpInfo As DevExpress.Utils.FlyoutPanel
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgDiminution As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PnStep2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpPending As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblRollType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPendingRollList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundGroup As FendarenControls.FendarenLookUpEdit
    ''' <summary>
    ''' Each validation provider keeps its own set of editor rules, so each set can be checked on
    ''' its own.
    ''' </summary>
    Friend WithEvents dvpExchg As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpFXCost As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpSblValAdmin As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpSblVal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

    Private arObjLock_All As Object()
    Private arObjUnlock_All As Object()

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container was created, and managed disposal runs only
        ' when disposing is True, not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base control always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
