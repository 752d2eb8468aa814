' Stand-in for the BoAAASpIndexIntRateTrn table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        Public Class BoAAASpIndexIntRateTrnDataTable
            Inherits FendarenDataTable(Of BoAAASpIndexIntRateTrnRow)

            Public Sub New()
                ' Same shape as BoAAAIndexTrn: the only column passed to the base is Description,
                ' typed String.
                MyBase.New("BoAAASpIndexIntRateTrn", "Description", GetType(String))
            End Sub

            Public Function NewBoAAASpIndexIntRateTrnRow() As BoAAASpIndexIntRateTrnRow
                ' The cast throws InvalidCastException unless NewRow builds a
                ' BoAAASpIndexIntRateTrnRow; the row stays detached until added to Rows.
                Return CType(NewRow(), BoAAASpIndexIntRateTrnRow)
            End Function
        End Class

        Public Class BoAAASpIndexIntRateTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
