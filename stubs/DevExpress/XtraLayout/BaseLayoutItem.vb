' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.BaseLayoutItem (an item placed at Location, sized Size, in its group).
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Visibility As Utils.LayoutVisibility = Utils.LayoutVisibility.Always

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
