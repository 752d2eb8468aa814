' Designer-side partial control that frees its component container on disposal and declares two
' private fields, both Nothing until assigned.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.FendarenLib
Imports FendarenMultilingualMsg
Imports ObreRo.ServiceRef

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPCurrencyForwardBO
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from a finalizer, and only
            ' when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base control is disposed even if releasing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private sGlobalCurrency As String
    Dim DTGrid As DataTable
End Class
