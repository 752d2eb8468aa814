' Designer-side partial of a DevExpress user control that holds its component container and
' releases it, together with the base control, when disposed.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraVerticalGrid.Rows
Imports FendarenControls
Imports ObreRo.LS
Imports ObreRo.LSEx
Imports ObreRo.RS
Imports FendarenServiceRef.LS
Imports FendarenServiceRef.RS
Imports FendarenServiceRef.RS_LimitEngine
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports FendarenServiceRef.RS_PostTradeCompliance
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call and only if the container was
        ' set; the finalizer path passes False and skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components existed, so the base control always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
