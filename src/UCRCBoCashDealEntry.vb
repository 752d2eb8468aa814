' Holds the designer-side declarations of a DevExpress user control: two label and text-edit
' pairs, a button, a few private state fields, and disposal of the designer's component container.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblBACode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teBACode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPaidAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tePaidAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSellBA As DevExpress.XtraEditors.SimpleButton

    Public DTGrid As DataTable
    ''' <summary>
    ''' These arrays and the flag are Nothing or False until assigned, so any code that reads them
    ''' must check first.
    ''' </summary>
    Private arObjLock_All() As Object
    Private arObjUnlock_All() As Object
    Private bChkAccInt As Boolean

#Region "All Multilingual String"
    ' Multilingual String -------------------------------------------------

    ' End Multilingual String ---------------------------------------------
#End Region

    Private objValidate() As Object

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never during finalization,
        ' and only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the control's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
