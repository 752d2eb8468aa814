' Stand-in for the BoAAAIndexTrn table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        Public Class BoAAAIndexTrnDataTable
            Inherits FendarenDataTable(Of BoAAAIndexTrnRow)

            Public Sub New()
                ' Only one column, Description typed String, is passed to the FendarenDataTable
                ' base.
                MyBase.New("BoAAAIndexTrn", "Description", GetType(String))
            End Sub

            Public Function NewBoAAAIndexTrnRow() As BoAAAIndexTrnRow
                ' Returns a detached row that must be added to Rows to be kept; CType fails if
                ' NewRow yields another type.
                Return CType(NewRow(), BoAAAIndexTrnRow)
            End Function
        End Class

        Public Class BoAAAIndexTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
