' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Layout.LayoutViewCard (a card template, kept as set).
Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewCard
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String = ""
        Public Property HeaderButtonsLocation As DevExpress.Utils.GroupElementLocation

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
