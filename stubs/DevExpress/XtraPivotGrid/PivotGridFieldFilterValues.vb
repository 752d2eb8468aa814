' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldFilterValues.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFieldFilterValues
        Private ReadOnly m_Field As PivotGridField
        Private m_FilterType As PivotFilterType

        Friend Sub New(field As PivotGridField)
            m_Field = field
        End Sub

        Public ReadOnly Property Values As New List(Of Object)

        Public Property FilterType As PivotFilterType
            Get
                Return m_FilterType
            End Get
            Set(value As PivotFilterType)
                m_FilterType = value
                m_Field.Changed()
            End Set
        End Property

        ''' <summary>Whether a record's value of the field passes the filter.</summary>
        Friend Function Passes(value As Object) As Boolean
            If Values.Count = 0 Then Return True
            Dim found As Boolean = Values.Any(Function(v) Convert.ToString(v) = Convert.ToString(value))
            Return If(m_FilterType = PivotFilterType.Included, found, Not found)
        End Function

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub Add(value As Object)
            Values.Add(value)
        End Sub

        Public Sub SetValues(values As Object(), filterType As PivotFilterType, showBlanks As Boolean)
            Me.Values.Clear()
            Me.Values.AddRange(values)
            Me.FilterType = filterType
            m_Field.Changed()
        End Sub
    End Class
End Namespace
