' Stand-in for the FoAAAApprovalTrn table of the typed dataset DsProRskMo (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Thirteen columns mixing Boolean, String, DateTime and Decimal, and every one has a typed
        ''' property below. The properties are listed in a different order from the constructor,
        ''' which is harmless because each one finds its column by name, not position.
        ''' </summary>
        Public Class FoAAAApprovalTrnDataTable
            Inherits FendarenDataTable(Of FoAAAApprovalTrnRow)

            Public Sub New()
                ' This table crosses the service contract in both directions:
                ' GetFoAAAApproalTrnByApprovalID returns it and UpdateFoAAAApprovalTrn accepts it.
                ' So this column set is what client and service must agree on.
                MyBase.New("FoAAAApprovalTrn", "ReversalFlag", GetType(Boolean), "qApprovalID", GetType(String), "qEventTrxID", GetType(String), "ComplianceAssetClass", GetType(String), "TradeDate", GetType(DateTime), "qFundCode", GetType(String), "qStockCode", GetType(String), "NetProceed", GetType(Decimal), "ApprovedTime", GetType(DateTime), "ApprovedBy", GetType(String), "Remark", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewFoAAAApprovalTrnRow() As FoAAAApprovalTrnRow
                ' The returned row is detached until the caller adds it to Rows. The cast throws
                ' InvalidCastException if NewRow built another row type.
                Return CType(NewRow(), FoAAAApprovalTrnRow)
            End Function
        End Class

        Public Class FoAAAApprovalTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, so rows come from the table's NewRow
            ''' path, which supplies the DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ApprovedBy As String
                Get
                    Return GetValue(Of String)("ApprovedBy")
                End Get
                Set(ByVal value As String)
                    ' With the standard DataRow, writing through Me(name) on a row already in a
                    ' table marks it Modified until AcceptChanges. That row state is what an
                    ' update operation sees.
                    Me("ApprovedBy") = value
                End Set
            End Property

            Public Property ApprovedTime As Date
                Get
                    Return GetValue(Of Date)("ApprovedTime")
                End Get
                Set(ByVal value As Date)
                    Me("ApprovedTime") = value
                End Set
            End Property

            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' NetProceed is Decimal in both schema and property, so a value such as 1234.56 keeps
            ''' its exact decimal digits with no binary rounding.
            ''' </summary>
            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property Remark As String
                Get
                    Return GetValue(Of String)("Remark")
                End Get
                Set(ByVal value As String)
                    Me("Remark") = value
                End Set
            End Property

            ''' <summary>
            ''' The Boolean getter and setter match the column's GetType(Boolean), so values pass
            ''' through the indexer without conversion.
            ''' </summary>
            Public Property ReversalFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ReversalFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ReversalFlag") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qApprovalID, qEventTrxID, qFundCode and qStockCode are all String columns. The
            ''' service contract's GetFoAAAApproalTrnByApprovalID and
            ''' GetFoAAAApprovalTrnByEventTrxIDApprovedBy take the first two as String arguments.
            ''' </summary>
            Public Property qApprovalID As String
                Get
                    Return GetValue(Of String)("qApprovalID")
                End Get
                Set(ByVal value As String)
                    Me("qApprovalID") = value
                End Set
            End Property

            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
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
