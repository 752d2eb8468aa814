<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, and other managed objects may
        ' already be collected, so the component list is released only on an explicit Dispose. The
        ' Nothing check covers the case where the designer never created the container because no
        ' non-visual components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs whether or not disposing is True, so the base control always releases its
        ' window handle and child controls. Skipping it would leak those resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
