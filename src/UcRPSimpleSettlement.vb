' Disposes the control's designer component container along with the control itself, and holds a
' Double, a Boolean and a Date field that share the instance's lifetime.
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenMultilingual.Multilingual

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call frees the container, and the null check covers a control
        ' whose designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base cleanup runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim dCustomSum As Double

    Dim bCancel As Boolean
    Dim dtBizDate As Date

End Class
