' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ListBoxControl (a ListBox).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property HotTrackItems As Boolean
        ''' <summary>
        ''' SortOrder is only kept here and does not sort Items, unlike the suite's list box.
        ''' </summary>
        Public Property SortOrder As SortOrder

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
