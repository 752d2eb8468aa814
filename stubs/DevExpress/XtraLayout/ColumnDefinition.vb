' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.ColumnDefinition (kept; items keep their designed bounds, stretched with the root group).
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout
    Public Class ColumnDefinition
        Public Property SizeType As SizeType = SizeType.AutoSize
        Public Property Width As Double
    End Class
End Namespace
