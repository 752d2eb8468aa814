' Stand-in for the FoBndPositionTrn_Instruction table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are FoBndPositionTrn_InstructionRow; every column it declares has
        ''' a matching typed property.
        ''' </summary>
        Public Class FoBndPositionTrn_InstructionDataTable
            Inherits FendarenDataTable(Of FoBndPositionTrn_InstructionRow)

            Public Sub New()
                ' Thirteen columns, each with a typed property below. FaceValue, Price, Proceed
                ' and Unit are Decimal, and the other nine are strings.
                MyBase.New("FoBndPositionTrn_Instruction", "Coupon", GetType(String), "FaceValue", GetType(Decimal), "Frequency", GetType(String), "OrderPriceMin", GetType(String), "Price", GetType(Decimal), "Proceed", GetType(Decimal), "qCPCode", GetType(String), "qFundCode", GetType(String), "qRepresentativeID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Status", GetType(String), "Unit", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Returns a detached row; it is not counted in Rows until the caller adds it.
            ''' </summary>
            Public Function NewFoBndPositionTrn_InstructionRow() As FoBndPositionTrn_InstructionRow
                Return CType(NewRow(), FoBndPositionTrn_InstructionRow)
            End Function
        End Class

        Public Class FoBndPositionTrn_InstructionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Coupon is stored as text. Code that needs it as a number must parse it, and parsing
            ''' follows the current culture unless a culture is passed explicitly.
            ''' </summary>
            Public Property Coupon As String
                Get
                    Return GetValue(Of String)("Coupon")
                End Get
                Set(ByVal value As String)
                    Me("Coupon") = value
                End Set
            End Property

            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            Public Property Frequency As String
                Get
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
                End Set
            End Property

            ''' <summary>
            ''' OrderPriceMin is a String column, while Price below is Decimal. Comparing the two
            ''' needs an explicit conversion first.
            ''' </summary>
            Public Property OrderPriceMin As String
                Get
                    Return GetValue(Of String)("OrderPriceMin")
                End Get
                Set(ByVal value As String)
                    Me("OrderPriceMin") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            ''' <summary>
            ''' Nothing in this row derives Proceed from Price or Unit, so it holds whatever was
            ''' last assigned to it.
            ''' </summary>
            Public Property Proceed As Decimal
                Get
                    Return GetValue(Of Decimal)("Proceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("Proceed") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode, qFundCode, qRepresentativeID and qStockCode are plain string keys. The row
            ''' stores them as given, without checking them against other tables.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            Public Property qRepresentativeID As String
                Get
                    Return GetValue(Of String)("qRepresentativeID")
                End Get
                Set(ByVal value As String)
                    Me("qRepresentativeID") = value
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

            ''' <summary>
            ''' This table spells the column qTrnCode, while FoEqtBatchTrn spells it qTranCode.
            ''' Copying between them by name needs that mapping.
            ''' </summary>
            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Status is free text; the row accepts any string and does not check it against a
            ''' fixed set of values.
            ''' </summary>
            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            ''' <summary>
            ''' Unit is Decimal, the same type as the Unit column in FoEqtPositionMst_Broker. Values
            ''' pass between the two without conversion.
            ''' </summary>
            Public Property Unit As Decimal
                Get
                    Return GetValue(Of Decimal)("Unit")
                End Get
                Set(ByVal value As Decimal)
                    Me("Unit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
