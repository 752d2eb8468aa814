' Stand-in for the aaCshSecurityPdf table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        Public Class aaCshSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaCshSecurityPdfRow)

            Public Sub New()
                MyBase.New("aaCshSecurityPdf", "qCshType", GetType(String))
            End Sub

            Public Function NewaaCshSecurityPdfRow() As aaCshSecurityPdfRow
                Return CType(NewRow(), aaCshSecurityPdfRow)
            End Function
        End Class

        Public Class aaCshSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCshType As String
                Get
                    Return GetValue(Of String)("qCshType")
                End Get
                Set(ByVal value As String)
                    Me("qCshType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
