' Stand-in for the BoAAAPositionMstHst table of the typed dataset DsProGenBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Defines the BoAAAPositionMstHst table and row types inside the partial DsProGenBo
        ''' dataset. Both GetHoldingbyHistDateStockFund and GetHoldingForBndImpairment return this
        ''' table. The table registers its name and column name/type pairs with the
        ''' FendarenDataTable base. The row class maps typed properties onto those columns by name,
        ''' reading with GetValue(Of T) and writing through the string indexer. The constructor list
        ''' and the properties must keep the same names and types.
        ''' </summary>
        Public Class BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstRow)

            Public Sub New()
                ' Columns follow the table name as name/type pairs. AccruedInterest, CostSC,
                ' PurchaseDate, UnitFaceValue and ValueYTM are declared here but have no typed
                ' property, so they are read and written only with row("name"). PriceCurr is
                ' Double in this table but String in sp_GetBndMstStockView, so the same name
                ' carries a different type depending on which table a row comes from.
                MyBase.New("BoAAAPositionMstHst", "ExchgRate", GetType(Decimal), "HistoryDate", GetType(DateTime), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "ParcelID", GetType(String), "PriceCurr", GetType(Double), "PurchaseYTM", GetType(Decimal), "qFundCode", GetType(String), "qInvType", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "AccruedInterest", GetType(Decimal), "CostSC", GetType(Decimal), "PurchaseDate", GetType(DateTime), "UnitFaceValue", GetType(Decimal), "ValueYTM", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' This factory casts NewRow's result to the typed row, and it throws
            ''' InvalidCastException if another row class comes back.
            ''' </summary>
            Public Function NewBoAAAPositionMstHstRow() As BoAAAPositionMstHstRow
                Return CType(NewRow(), BoAAAPositionMstHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads its value with GetValue(Of T) and writes it with Me(name). The name
        ''' and type must match the column declared in the table constructor.
        ''' </summary>
        Public Class BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside the assembly obtains rows through
            ''' NewBoAAAPositionMstHstRow and not by calling New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ExchgRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRate") = value
                End Set
            End Property

            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
                End Set
            End Property

            Public Property LCD As Date
                Get
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property

            Public Property ParcelID As String
                Get
                    Return GetValue(Of String)("ParcelID")
                End Get
                Set(ByVal value As String)
                    Me("ParcelID") = value
                End Set
            End Property

            ''' <summary>
            ''' This is Double here, matching this table's PriceCurr column rather than the String
            ''' column of the same name in sp_GetBndMstStockView.
            ''' </summary>
            Public Property PriceCurr As Double
                Get
                    Return GetValue(Of Double)("PriceCurr")
                End Get
                Set(ByVal value As Double)
                    Me("PriceCurr") = value
                End Set
            End Property

            Public Property PurchaseYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("PurchaseYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' The qFundCode, qInvType, qMasterID and qStockCode properties are all String,
            ''' matching their String columns.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qInvType As String
                Get
                    Return GetValue(Of String)("qInvType")
                End Get
                Set(ByVal value As String)
                    Me("qInvType") = value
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
