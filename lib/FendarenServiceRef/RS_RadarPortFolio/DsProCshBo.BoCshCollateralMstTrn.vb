' Stand-in for the BoCshCollateralMstTrn table of the typed dataset DsProCshBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProCshBo

        Public Class BoCshCollateralMstTrnDataTable
            Inherits FendarenDataTable(Of BoCshCollateralMstTrnRow)

            Public Sub New()
                ' Five name/type pairs follow the table name, but the row class below has four
                ' properties. TradeDate has none and is reached by name through the indexer.
                MyBase.New("BoCshCollateralMstTrn", "FaceValue", GetType(Decimal), "qFacilityID", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "TradeDate", GetType(DateTime))
            End Sub

            Public Function NewBoCshCollateralMstTrnRow() As BoCshCollateralMstTrnRow
                Return CType(NewRow(), BoCshCollateralMstTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads through GetValue(Of T) and writes through the row's string indexer,
        ''' with names matching the constructor.
        ''' </summary>
        Public Class BoCshCollateralMstTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' FaceValue is Decimal in both the property and the declared column, so amounts keep
            ''' their exact decimal digits.
            ''' </summary>
            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            Public Property qFacilityID As String
                Get
                    Return GetValue(Of String)("qFacilityID")
                End Get
                Set(ByVal value As String)
                    Me("qFacilityID") = value
                End Set
            End Property

            Public Property qMasterID As String
                Get
                    Return GetValue(Of String)("qMasterID")
                End Get
                Set(ByVal value As String)
                    Me("qMasterID") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
