' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarGroupCollection.
Namespace DevExpress.XtraNavBar
    Public Class NavBarGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavBarGroup)

        Public Sub AddRange(groups As NavBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class
End Namespace
