' Stand-in for the aaUTFSecurityPdf table of the typed dataset DsProUTFFo (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class DsProUTFFo

        Public Class aaUTFSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaUTFSecurityPdfRow)

            Public Sub New()
                ' Three columns: qUTFLink and KeyInBy as String and KeyInDate as DateTime; this
                ' table goes with an aaAAASecuritySdf table to the UTF security wizard operations
                ' of ISDFTranService.
                MyBase.New("aaUTFSecurityPdf", "qUTFLink", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewaaUTFSecurityPdfRow() As aaUTFSecurityPdfRow
                ' The row is detached until added; AddUTFStockSecurityWizard and
                ' DupUTFStockSecurityWizard send the table, so only rows in Rows travel.
                Return CType(NewRow(), aaUTFSecurityPdfRow)
            End Function
        End Class

        Public Class aaUTFSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    ' Indexer assignment checks the String column type and marks an Unchanged row
                    ' Modified.
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    ' Date and the DateTime column are the same type, so no conversion happens
                    ' here.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qUTFLink As String
                Get
                    Return GetValue(Of String)("qUTFLink")
                End Get
                Set(ByVal value As String)
                    Me("qUTFLink") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
