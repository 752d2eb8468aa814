' Designer part of a DevExpress user control that declares a label and a text editor, a mode
' string and four object arrays, and disposes its component container.
Imports FendarenMultilingual
Imports FendarenCommonLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPGLCodeSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblInvestmentType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInvType As DevExpress.XtraEditors.TextEdit

    Dim sMode As String
    ''' <summary>
    ''' Declared without bounds, each array is Nothing until assigned.
    ''' </summary>
    Dim arObjLock_All(), arObjUnlock_All(), arObj_Visible(), arobj_Invisible() As Object

End Class
