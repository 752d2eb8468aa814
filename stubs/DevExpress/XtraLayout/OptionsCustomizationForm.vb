' Stand-in for the DevExpress WinForms suite: the customization form options of a DevExpress.XtraLayout.LayoutControl (kept).
Imports System.Drawing

Namespace DevExpress.XtraLayout
    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class
End Namespace
