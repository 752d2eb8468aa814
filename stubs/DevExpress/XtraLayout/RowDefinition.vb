' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.RowDefinition (kept; items keep their designed bounds, stretched with the root group).
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout
    Public Class RowDefinition
        Public Property SizeType As SizeType = SizeType.AutoSize
        Public Property Height As Double
    End Class
End Namespace
