' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ButtonPanel.IBaseButton (a button of a button panel).
' Written minimal by the "bars" part for DevExpress.Utils.PeekFormButton; the editors part owns it.
Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
    End Interface
End Namespace
