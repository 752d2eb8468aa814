' Stand-in for the aaAAAFundCustodianTaggingSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        Public Class aaAAAFundCustodianTaggingSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFundCustodianTaggingSdfRow)

            Public Sub New()
                MyBase.New("aaAAAFundCustodianTaggingSdf", "ForCustodianNo", GetType(String), "ForWaiverFlag", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LocCustodianNo", GetType(String), "LocWaiverFlag", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String))
            End Sub

            Public Function NewaaAAAFundCustodianTaggingSdfRow() As aaAAAFundCustodianTaggingSdfRow
                Return CType(NewRow(), aaAAAFundCustodianTaggingSdfRow)
            End Function
        End Class

        Public Class aaAAAFundCustodianTaggingSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
