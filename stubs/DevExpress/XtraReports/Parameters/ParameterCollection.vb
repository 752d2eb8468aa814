' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.Parameters.ParameterCollection.
Namespace DevExpress.XtraReports.Parameters
    Public Class ParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of Parameter)

        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub AddRange(parameters As Parameter())
            For Each p As Parameter In parameters
                Add(p)
            Next
        End Sub
    End Class
End Namespace
