' Stand-in for the aaDerUnderlyingSdf table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaDerUnderlyingSdfDataTable
            Inherits FendarenDataTable(Of aaDerUnderlyingSdfRow)

            Public Sub New()
                ' Thirty name/type pairs. The F and Fixed prices, GearingRatio and SpotPrice are
                ' Decimal, and KeyInDate is the only DateTime. Everything else is String,
                ' including every Perc column.
                MyBase.New("aaDerUnderlyingSdf", "CallableFlag", GetType(String), "FCallStrikePrice", GetType(Decimal), "FCallStrikePricePerc", GetType(String), "FixedCallStrikePrice", GetType(Decimal), "FixedKIPrice", GetType(Decimal), "FixedKOPrice", GetType(Decimal), "FixedStrikePrice", GetType(Decimal), "FKIPrice", GetType(Decimal), "FKIPricePerc", GetType(String), "FKOPrice", GetType(Decimal), "FKOPricePerc", GetType(String), "FStrikePrice", GetType(Decimal), "FStrikePricePerc", GetType(String), "GearingRatio", GetType(Decimal), "iContractMultiple", GetType(String), "iContractRndDecimal", GetType(String), "iContractRndOption", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "KIObservation", GetType(String), "KOObservation", GetType(String), "KORebatePerc", GetType(String), "KOSettLag", GetType(String), "KOStepDownPerc", GetType(String), "qStockCode", GetType(String), "qUnderlyingCode", GetType(String), "SpotPrice", GetType(Decimal), "UnderlyingCurrency", GetType(String), "UnderlyingName", GetType(String), "UnderlyingOthCode", GetType(String))
                ' The key is qStockCode and then qUnderlyingCode. FindByqStockCodeqUnderlyingCode
                ' hands its values to FindRow in this same order, so the two lists must stay in
                ' step.
                SetPrimaryKey("qStockCode", "qUnderlyingCode")
            End Sub

            ''' <summary>
            ''' Pair this with AddaaDerUnderlyingSdfRow, the only typed add method among these
            ''' tables, to put the new row into Rows.
            ''' </summary>
            Public Function NewaaDerUnderlyingSdfRow() As aaDerUnderlyingSdfRow
                Return CType(NewRow(), aaDerUnderlyingSdfRow)
            End Function

            ''' <summary>
            ''' Fill qStockCode and qUnderlyingCode before calling, since they form the key that
            ''' FindByqStockCodeqUnderlyingCode searches. This method adds the row without any check
            ''' of its own.
            ''' </summary>
            Public Sub AddaaDerUnderlyingSdfRow(ByVal row As aaDerUnderlyingSdfRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Example: FindByqStockCodeqUnderlyingCode("S1", "U2") looks for the row with
            ''' qStockCode S1 and qUnderlyingCode U2. Both arguments are String here, unlike the
            ''' Integer underlying code that the event service lookup takes.
            ''' </summary>
            Public Function FindByqStockCodeqUnderlyingCode(ByVal qStockCode As String, ByVal qUnderlyingCode As String) As aaDerUnderlyingSdfRow
                Return FindRow(qStockCode, qUnderlyingCode)
            End Function
        End Class

        ''' <summary>
        ''' Unlike the coupon and event rows, every one of the thirty columns has a typed property
        ''' here.
        ''' </summary>
        Public Class aaDerUnderlyingSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so outside this assembly rows are made through NewaaDerUnderlyingSdfRow
            ''' rather than constructed directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The setter stores any String without checking it against a fixed set of values.
            ''' </summary>
            Public Property CallableFlag As String
                Get
                    Return GetValue(Of String)("CallableFlag")
                End Get
                Set(ByVal value As String)
                    Me("CallableFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' FCallStrikePrice is Decimal while its partner FCallStrikePricePerc is String, so the
            ''' two cannot be compared without parsing the text.
            ''' </summary>
            Public Property FCallStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FCallStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCallStrikePrice") = value
                End Set
            End Property

            Public Property FCallStrikePricePerc As String
                Get
                    Return GetValue(Of String)("FCallStrikePricePerc")
                End Get
                Set(ByVal value As String)
                    Me("FCallStrikePricePerc") = value
                End Set
            End Property

            ''' <summary>
            ''' The Fixed price columns are separate Decimal values beside the F price columns, and
            ''' setting one never updates the other.
            ''' </summary>
            Public Property FixedCallStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FixedCallStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixedCallStrikePrice") = value
                End Set
            End Property

            Public Property FixedKIPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FixedKIPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixedKIPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' FixedKOPrice and FKOPrice are both Decimal and compare directly, unlike
            ''' FKOPricePerc, which is text.
            ''' </summary>
            Public Property FixedKOPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FixedKOPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixedKOPrice") = value
                End Set
            End Property

            Public Property FixedStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FixedStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixedStrikePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' FKIPrice is read by the quoted column name. Renaming the column in the constructor
            ''' without changing this string breaks the property only at run time.
            ''' </summary>
            Public Property FKIPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FKIPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FKIPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' The Perc columns here are String, whereas the event table keeps FlKIPricePerc and
            ''' its siblings as Decimal, so copying values between the two tables needs a
            ''' conversion.
            ''' </summary>
            Public Property FKIPricePerc As String
                Get
                    Return GetValue(Of String)("FKIPricePerc")
                End Get
                Set(ByVal value As String)
                    Me("FKIPricePerc") = value
                End Set
            End Property

            Public Property FKOPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FKOPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FKOPrice") = value
                End Set
            End Property

            Public Property FKOPricePerc As String
                Get
                    Return GetValue(Of String)("FKOPricePerc")
                End Get
                Set(ByVal value As String)
                    Me("FKOPricePerc") = value
                End Set
            End Property

            Public Property FStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("FStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("FStrikePrice") = value
                End Set
            End Property

            Public Property FStrikePricePerc As String
                Get
                    Return GetValue(Of String)("FStrikePricePerc")
                End Get
                Set(ByVal value As String)
                    Me("FStrikePricePerc") = value
                End Set
            End Property

            ''' <summary>
            ''' GearingRatio is one of the ten Decimal columns, so values pass through the setter
            ''' without floating-point rounding.
            ''' </summary>
            Public Property GearingRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("GearingRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("GearingRatio") = value
                End Set
            End Property

            ''' <summary>
            ''' iContractMultiple, iContractRndDecimal and iContractRndOption are String columns.
            ''' Their users parse them, and parsing can fail on empty or non-numeric text.
            ''' </summary>
            Public Property iContractMultiple As String
                Get
                    Return GetValue(Of String)("iContractMultiple")
                End Get
                Set(ByVal value As String)
                    Me("iContractMultiple") = value
                End Set
            End Property

            Public Property iContractRndDecimal As String
                Get
                    Return GetValue(Of String)("iContractRndDecimal")
                End Get
                Set(ByVal value As String)
                    Me("iContractRndDecimal") = value
                End Set
            End Property

            Public Property iContractRndOption As String
                Get
                    Return GetValue(Of String)("iContractRndOption")
                End Get
                Set(ByVal value As String)
                    Me("iContractRndOption") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate are ordinary columns here as well, filled by whoever builds
            ''' the row and not by this class.
            ''' </summary>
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
            ''' KIObservation and KOObservation are String columns, and nothing here restricts them
            ''' to particular values.
            ''' </summary>
            Public Property KIObservation As String
                Get
                    Return GetValue(Of String)("KIObservation")
                End Get
                Set(ByVal value As String)
                    Me("KIObservation") = value
                End Set
            End Property

            Public Property KOObservation As String
                Get
                    Return GetValue(Of String)("KOObservation")
                End Get
                Set(ByVal value As String)
                    Me("KOObservation") = value
                End Set
            End Property

            ''' <summary>
            ''' KORebatePerc, KOSettLag and KOStepDownPerc are text too, so reading them yields
            ''' Strings that the caller converts.
            ''' </summary>
            Public Property KORebatePerc As String
                Get
                    Return GetValue(Of String)("KORebatePerc")
                End Get
                Set(ByVal value As String)
                    Me("KORebatePerc") = value
                End Set
            End Property

            Public Property KOSettLag As String
                Get
                    Return GetValue(Of String)("KOSettLag")
                End Get
                Set(ByVal value As String)
                    Me("KOSettLag") = value
                End Set
            End Property

            Public Property KOStepDownPerc As String
                Get
                    Return GetValue(Of String)("KOStepDownPerc")
                End Get
                Set(ByVal value As String)
                    Me("KOStepDownPerc") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode is the first of the two key columns. Together with qUnderlyingCode it
            ''' must be unique across rows for FindByqStockCodeqUnderlyingCode to pick a single row.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The column is String here and in the event table, so rows from the two tables can be
            ''' matched on it without conversion.
            ''' </summary>
            Public Property qUnderlyingCode As String
                Get
                    Return GetValue(Of String)("qUnderlyingCode")
                End Get
                Set(ByVal value As String)
                    Me("qUnderlyingCode") = value
                End Set
            End Property

            ''' <summary>
            ''' SpotPrice is set independently of the F and Fixed prices, and nothing here derives
            ''' one from another.
            ''' </summary>
            Public Property SpotPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("SpotPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SpotPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' UnderlyingCurrency is plain text and is not tied to the hedge table's HedgeCurrency
            ''' column by anything in this class.
            ''' </summary>
            Public Property UnderlyingCurrency As String
                Get
                    Return GetValue(Of String)("UnderlyingCurrency")
                End Get
                Set(ByVal value As String)
                    Me("UnderlyingCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' UnderlyingName and UnderlyingOthCode are free-text String columns, read and written
            ''' by name like the rest.
            ''' </summary>
            Public Property UnderlyingName As String
                Get
                    Return GetValue(Of String)("UnderlyingName")
                End Get
                Set(ByVal value As String)
                    Me("UnderlyingName") = value
                End Set
            End Property

            Public Property UnderlyingOthCode As String
                Get
                    Return GetValue(Of String)("UnderlyingOthCode")
                End Get
                Set(ByVal value As String)
                    Me("UnderlyingOthCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
