' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.LinkCollection.
Namespace DevExpress.XtraPrinting
    Public Class LinkCollection
        Inherits List(Of LinkBase)

        ''' <summary>Adds links given as objects, as the designer does.</summary>
        Public Overloads Sub AddRange(links As Object())
            For Each o As Object In links
                If TypeOf o Is LinkBase Then Add(DirectCast(o, LinkBase))
            Next
        End Sub
    End Class
End Namespace
