' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItems (the items a manager or ribbon holds).
Namespace DevExpress.XtraBars
    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)

        Public Sub AddRange(newItems As BarItem())
            For Each x As BarItem In newItems
                Add(x)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                For Each x As BarItem In Me
                    If x.Name = name Then Return x
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
