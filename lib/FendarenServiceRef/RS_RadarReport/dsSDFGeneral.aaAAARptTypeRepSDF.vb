' Stand-in for the aaAAARptTypeRepSDF table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        Public Class aaAAARptTypeRepSDFDataTable
            Inherits FendarenDataTable(Of aaAAARptTypeRepSDFRow)

            Public Sub New()
                MyBase.New("aaAAARptTypeRepSDF")
            End Sub

            Public Function NewaaAAARptTypeRepSDFRow() As aaAAARptTypeRepSDFRow
                Return CType(NewRow(), aaAAARptTypeRepSDFRow)
            End Function
        End Class

        Public Class aaAAARptTypeRepSDFRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
