' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ValueDataMemberCollection.
Namespace DevExpress.XtraCharts
    Public Class ValueDataMemberCollection
        Inherits List(Of String)

        ''' <summary>A value member by index; setting past the end adds it.</summary>
        Default Public Shadows Property Item(index As Integer) As String
            Get
                Return If(index < Count, MyBase.Item(index), "")
            End Get
            Set(value As String)
                While Count <= index
                    Add("")
                End While
                MyBase.Item(index) = value
            End Set
        End Property
    End Class
End Namespace
