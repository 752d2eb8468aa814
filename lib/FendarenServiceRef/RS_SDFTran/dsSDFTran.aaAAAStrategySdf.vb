' Stand-in for the aaAAAStrategySdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAAStrategySdf, nested in dsSDFTran and parameterised with
        ''' aaAAAStrategySdfRow.
        ''' </summary>
        Public Class aaAAAStrategySdfDataTable
            Inherits FendarenDataTable(Of aaAAAStrategySdfRow)

            Public Sub New()
                ' Two String columns, qStrategyCode and StrategyName. The row type has a typed
                ' property only for qStrategyCode.
                MyBase.New("aaAAAStrategySdf", "qStrategyCode", GetType(String), "StrategyName", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws if the base builds another row type; the row is not added to the table
            ''' here.
            ''' </summary>
            Public Function NewaaAAAStrategySdfRow() As aaAAAStrategySdfRow
                Return CType(NewRow(), aaAAAStrategySdfRow)
            End Function
        End Class

        Public Class aaAAAStrategySdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Same column name and String type as qStrategyCode in aaAAAStrategyStockSdf.
            ''' </summary>
            Public Property qStrategyCode As String
                Get
                    Return GetValue(Of String)("qStrategyCode")
                End Get
                Set(ByVal value As String)
                    Me("qStrategyCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
