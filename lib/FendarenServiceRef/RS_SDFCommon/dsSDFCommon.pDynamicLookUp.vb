' Stand-in for the pDynamicLookUp table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        Public Class pDynamicLookUpDataTable
            Inherits FendarenDataTable(Of pDynamicLookUpRow)

            Public Sub New()
                ' Six String columns: FundGrpName, FundName, ProductTypeDesc, qFundCode,
                ' qFundGrpCode, qProductType.
                MyBase.New("pDynamicLookUp", "FundGrpName", GetType(String), "FundName", GetType(String), "ProductTypeDesc", GetType(String), "qFundCode", GetType(String), "qFundGrpCode", GetType(String), "qProductType", GetType(String))
            End Sub

            Public Function NewpDynamicLookUpRow() As pDynamicLookUpRow
                Return CType(NewRow(), pDynamicLookUpRow)
            End Function
        End Class

        Public Class pDynamicLookUpRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row type declares no properties, so every column is read and written by name,
            ''' e.g. row("qFundCode"). Each read comes back as Object and must be cast.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
