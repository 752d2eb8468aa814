' Stand-in for the BoAAAChargesChart table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class BoAAAChargesChartDataTable
            Inherits FendarenDataTable(Of BoAAAChargesChartRow)

            Public Sub New()
                ' Declares the table name and a single String column, qChargesType.
                MyBase.New("BoAAAChargesChart", "qChargesType", GetType(String))
            End Sub

            Public Function NewBoAAAChargesChartRow() As BoAAAChargesChartRow
                ' Yields a detached row that takes part in the table only after it is added to
                ' Rows; CType throws if the base builds any other row type.
                Return CType(NewRow(), BoAAAChargesChartRow)
            End Function
        End Class

        Public Class BoAAAChargesChartRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows come only from the table's DataRowBuilder path.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qChargesType As String
                Get
                    Return GetValue(Of String)("qChargesType")
                End Get
                Set(ByVal value As String)
                    Me("qChargesType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
