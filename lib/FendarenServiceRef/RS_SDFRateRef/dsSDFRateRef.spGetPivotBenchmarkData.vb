' Stand-in for the spGetPivotBenchmarkData table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' A single String column, Description, with no key and no typed property.
        ''' </summary>
        Public Class spGetPivotBenchmarkDataDataTable
            Inherits FendarenDataTable(Of spGetPivotBenchmarkDataRow)

            Public Sub New()
                MyBase.New("spGetPivotBenchmarkData", "Description", GetType(String))
            End Sub

            Public Function NewspGetPivotBenchmarkDataRow() As spGetPivotBenchmarkDataRow
                Return CType(NewRow(), spGetPivotBenchmarkDataRow)
            End Function
        End Class

        ''' <summary>
        ''' The row exposes only its constructor, so Description is reached by name through the
        ''' indexer.
        ''' </summary>
        Public Class spGetPivotBenchmarkDataRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
