' Stand-in for the spUTFMatchingProcessRetail table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table for the spUTFMatchingProcessRetail result, keyed on qUTFTrnID for
        ''' FindByqUTFTrnID.
        ''' </summary>
        Public Class spUTFMatchingProcessRetailDataTable
            Inherits FendarenDataTable(Of spUTFMatchingProcessRetailRow)

            Public Sub New()
                ' Name/type pairs follow the table name. Compared with spUTFMatchingProcessEdit,
                ' this table adds BaseCommAmt, CpgCommAmt, qCampaignCode and UpfrontRate, and
                ' types UpfrontRebate as Decimal rather than String.
                MyBase.New("spUTFMatchingProcessRetail", "BankCharges", GetType(Decimal), "BaseCommAmt", GetType(Decimal), "CpgCommAmt", GetType(Decimal), "CpgUpFrAmt", GetType(Decimal), "GrossProceed", GetType(Decimal), "GSTAmount", GetType(Decimal), "NetInvAmt", GetType(Decimal), "NetProceed", GetType(Decimal), "qAgentCode", GetType(String), "qCampaignCode", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFTrnID", GetType(String), "ServiceFee", GetType(Decimal), "SettleCurrency", GetType(String), "SettleDate", GetType(DateTime), "TranPrice", GetType(Decimal), "TranUnit", GetType(Decimal), "UnitRounding", GetType(Int32), "UpfrontCharge", GetType(Decimal), "UpfrontRate", GetType(Decimal), "UpfrontRebate", GetType(Decimal), "ValueDate", GetType(DateTime), "FundName", GetType(String), "PRSOriUTFID", GetType(String), "TradeDate", GetType(DateTime))
                ' FindByqUTFTrnID depends on this key staying on qUTFTrnID.
                SetPrimaryKey("qUTFTrnID")
            End Sub

            Public Function NewspUTFMatchingProcessRetailRow() As spUTFMatchingProcessRetailRow
                ' CType throws InvalidCastException unless NewRow returns an
                ' spUTFMatchingProcessRetailRow.
                Return CType(NewRow(), spUTFMatchingProcessRetailRow)
            End Function

            ''' <summary>
            ''' Finds a row by its qUTFTrnID value through the key set in the constructor.
            ''' </summary>
            Public Function FindByqUTFTrnID(ByVal qUTFTrnID As String) As spUTFMatchingProcessRetailRow
                Return FindRow(qUTFTrnID)
            End Function
        End Class

        ''' <summary>
        ''' Every column has a typed property except FundName, PRSOriUTFID and TradeDate, which can
        ''' only be reached by name. Each accessor names its column as a string, so renaming a
        ''' column means changing both the constructor and the property.
        ''' </summary>
        Public Class spUTFMatchingProcessRetailRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend construction; rows are created through NewspUTFMatchingProcessRetailRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BankCharges As Decimal
                Get
                    ' Conversion of the stored value to Decimal is left to GetValue(Of Decimal).
                    Return GetValue(Of Decimal)("BankCharges")
                End Get
                Set(ByVal value As Decimal)
                    ' The value is boxed and written by column name; this setter checks nothing.
                    Me("BankCharges") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column that exists only in the retail table of the matching set.
            ''' </summary>
            Public Property BaseCommAmt As Decimal
                Get
                    ' Read with the same Decimal type the constructor gives BaseCommAmt.
                    Return GetValue(Of Decimal)("BaseCommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("BaseCommAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column, also present only in the retail table.
            ''' </summary>
            Public Property CpgCommAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("CpgCommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("CpgCommAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the CpgUpFrAmt column.
            ''' </summary>
            Public Property CpgUpFrAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("CpgUpFrAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("CpgUpFrAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the GrossProceed column.
            ''' </summary>
            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, as declared for GSTAmount.
            ''' </summary>
            Public Property GSTAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("GSTAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("GSTAmount") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal in both the column and the property.
            ''' </summary>
            Public Property NetInvAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("NetInvAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetInvAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the NetProceed column.
            ''' </summary>
            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, stored as given.
            ''' </summary>
            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String column found only in the retail table; it is stored as text with no check
            ''' here.
            ''' </summary>
            Public Property qCampaignCode As String
                Get
                    Return GetValue(Of String)("qCampaignCode")
                End Get
                Set(ByVal value As String)
                    Me("qCampaignCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, stored unchanged.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, stored unchanged.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, stored unchanged.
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
            ''' String column holding the transaction code as text.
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
            ''' This is the primary key column, so changing it changes what FindByqUTFTrnID matches
            ''' this row under.
            ''' </summary>
            Public Property qUTFTrnID As String
                Get
                    Return GetValue(Of String)("qUTFTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFTrnID") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the ServiceFee column.
            ''' </summary>
            Public Property ServiceFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ServiceFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ServiceFee") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, so the currency is kept as text.
            ''' </summary>
            Public Property SettleCurrency As String
                Get
                    Return GetValue(Of String)("SettleCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettleCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is DateTime in Visual Basic, matching the column type.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, as in the Edit table and unlike the Double TranPrice of
            ''' spUTFMatchingProcessRow.
            ''' </summary>
            Public Property TranPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("TranPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, as is TranPrice here, so TranUnit * TranPrice stays Decimal. For example,
            ''' 1000 units at 0.5 gives exactly 500.
            ''' </summary>
            Public Property TranUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("TranUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer equals Int32, matching the column; nothing is rounded here.
            ''' </summary>
            Public Property UnitRounding As Integer
                Get
                    Return GetValue(Of Integer)("UnitRounding")
                End Get
                Set(ByVal value As Integer)
                    Me("UnitRounding") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, matching the UpfrontCharge column.
            ''' </summary>
            Public Property UpfrontCharge As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontCharge")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontCharge") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column that exists only in the retail table; it is stored as given with no
            ''' range check.
            ''' </summary>
            Public Property UpfrontRate As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here, whereas the other two matching tables type UpfrontRebate as String.
            ''' Code that handles all three must treat this property differently.
            ''' </summary>
            Public Property UpfrontRebate As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontRebate")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontRebate") = value
                End Set
            End Property

            ''' <summary>
            ''' Date, that is DateTime, as declared for ValueDate.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
