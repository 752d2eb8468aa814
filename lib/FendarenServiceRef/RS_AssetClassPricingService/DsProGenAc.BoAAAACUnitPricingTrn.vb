' Stand-in for the BoAAAACUnitPricingTrn table of the typed dataset DsProGenAc (RS_AssetClassPricingService service reference).
Namespace RS_AssetClassPricingService
    Partial Public Class DsProGenAc

        ''' <summary>
        ''' Typed table returned by GetACPricingTrn and GetACPricingTrnMain and sent to
        ''' UpdateUnitNCapital. pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable reuses five of
        ''' its column names and types.
        ''' </summary>
        Public Class BoAAAACUnitPricingTrnDataTable
            Inherits FendarenDataTable(Of BoAAAACUnitPricingTrnRow)

            Public Sub New()
                ' Table name, then 14 name and type pairs: 29 arguments. PubPriceRnding is the
                ' only Int32 column, the amount and unit columns are Decimal, and KeyInDate is the
                ' only date besides ValueDate.
                MyBase.New("BoAAAACUnitPricingTrn", "uFundCode", GetType(String), "ValueDate", GetType(DateTime), "qPoolID", GetType(String), "NAV", GetType(Decimal), "NAVPerUnit", GetType(Decimal), "BuyPrice", GetType(Decimal), "SellPrice", GetType(Decimal), "PubPriceRnding", GetType(Int32), "UnitsCF", GetType(Decimal), "NewCapital", GetType(Decimal), "NewUnits", GetType(Decimal), "CloseFlag", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' Key is uFundCode with ValueDate, and qPoolID lies outside it. So one fund on one
                ' date gives a single key value whatever its pool: ('F1', d, 'P1') and ('F1', d,
                ' 'P2') both have key ('F1', d).
                SetPrimaryKey("uFundCode", "ValueDate")
            End Sub

            Public Function NewBoAAAACUnitPricingTrnRow() As BoAAAACUnitPricingTrnRow
                ' CType throws InvalidCastException when NewRow builds anything but a
                ' BoAAAACUnitPricingTrnRow.
                Return CType(NewRow(), BoAAAACUnitPricingTrnRow)
            End Function
        End Class

        Public Class BoAAAACUnitPricingTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows made outside this assembly go through NewBoAAAACUnitPricingTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' First key column; a row's key value changes when this is set.
            ''' </summary>
            Public Property uFundCode As String
                Get
                    Return GetValue(Of String)("uFundCode")
                End Get
                Set(ByVal value As String)
                    Me("uFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Second key column. GetValue(Of Date) matches the GetType(DateTime) declaration, as
            ''' Date and DateTime are one type in VB.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Not a key column, though GetACPricingTrn and GetACPricingTrnMain both take qPoolID
            ''' as an argument.
            ''' </summary>
            Public Property qPoolID As String
                Get
                    Return GetValue(Of String)("qPoolID")
                End Get
                Set(ByVal value As String)
                    Me("qPoolID") = value
                End Set
            End Property

            ''' <summary>
            ''' NAV is Decimal here, in the DsProGenBo NAV table and in the pBo select table, so
            ''' values move between them without conversion.
            ''' </summary>
            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAV") = value
                End Set
            End Property

            Public Property NAVPerUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("NAVPerUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAVPerUnit") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property SellPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("SellPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer in VB is Int32, matching the column declared GetType(Int32).
            ''' </summary>
            Public Property PubPriceRnding As Integer
                Get
                    Return GetValue(Of Integer)("PubPriceRnding")
                End Get
                Set(ByVal value As Integer)
                    Me("PubPriceRnding") = value
                End Set
            End Property

            Public Property UnitsCF As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsCF")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsCF") = value
                End Set
            End Property

            ''' <summary>
            ''' NewCapital and NewUnits are both Decimal; UpdateUnitNCapital sends this table, with
            ''' them, back to the service.
            ''' </summary>
            Public Property NewCapital As Decimal
                Get
                    Return GetValue(Of Decimal)("NewCapital")
                End Get
                Set(ByVal value As Decimal)
                    Me("NewCapital") = value
                End Set
            End Property

            Public Property NewUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("NewUnits")
                End Get
                Set(ByVal value As Decimal)
                    Me("NewUnits") = value
                End Set
            End Property

            ''' <summary>
            ''' CloseFlag is stored as text, not Boolean, and its content is not checked here.
            ''' </summary>
            Public Property CloseFlag As String
                Get
                    Return GetValue(Of String)("CloseFlag")
                End Get
                Set(ByVal value As String)
                    Me("CloseFlag") = value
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

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
