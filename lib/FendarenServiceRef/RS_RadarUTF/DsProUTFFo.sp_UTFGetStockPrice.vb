' Stand-in for the sp_UTFGetStockPrice table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetStockPriceView. It is the only table among these files with its own
        ''' method for adding rows.
        ''' </summary>
        Public Class sp_UTFGetStockPriceDataTable
            Inherits FendarenDataTable(Of sp_UTFGetStockPriceRow)

            Public Sub New()
                ' 15 name and type pairs follow the table name. HWM, LastHWM, ValuePrice12D and
                ' LastValuePrice12D are Int32, while the price columns are Decimal. LastValueDate
                ' has no typed property on the row, so it is reached through the indexer.
                MyBase.New("sp_UTFGetStockPrice", "BuyPrice", GetType(Decimal), "GrossPerfFeePrice", GetType(Decimal), "HWM", GetType(Int32), "LastBuyPrice", GetType(Decimal), "LastGrossPerfFeePrice", GetType(Decimal), "LastHWM", GetType(Int32), "LastRedeemPrice", GetType(Decimal), "LastValuePrice", GetType(Decimal), "LastValuePrice12D", GetType(Int32), "qStockCode", GetType(String), "RedeemPrice", GetType(Decimal), "ValueDate", GetType(DateTime), "ValuePrice", GetType(Decimal), "ValuePrice12D", GetType(Int32), "LastValueDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' The row from NewRow is detached. Addsp_UTFGetStockPriceRow puts it into Rows.
            ''' </summary>
            Public Function Newsp_UTFGetStockPriceRow() As sp_UTFGetStockPriceRow
                Return CType(NewRow(), sp_UTFGetStockPriceRow)
            End Function

            ''' <summary>
            ''' Rows.Add throws ArgumentException if the row already belongs to this or another
            ''' table, and ConstraintException if it breaks a constraint. The row should therefore
            ''' come from Newsp_UTFGetStockPriceRow on this same table.
            ''' </summary>
            Public Sub Addsp_UTFGetStockPriceRow(ByVal row As sp_UTFGetStockPriceRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class sp_UTFGetStockPriceRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder is only handed out by a DataTable, so rows of this class are made
            ''' through the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property maps to one column by its literal name. The property type, the
            ''' GetValue type argument and the column type in the constructor must stay in step.
            ''' </summary>
            Public Property BuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property GrossPerfFeePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossPerfFeePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossPerfFeePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' HWM is Integer to match its Int32 column. With Option Strict off, a Decimal assigned
            ''' here is rounded to even, so 2.5 gives 2 and 3.5 gives 4. With Option Strict on, the
            ''' assignment does not compile.
            ''' </summary>
            Public Property HWM As Integer
                Get
                    Return GetValue(Of Integer)("HWM")
                End Get
                Set(ByVal value As Integer)
                    Me("HWM") = value
                End Set
            End Property

            Public Property LastBuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LastBuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastBuyPrice") = value
                End Set
            End Property

            Public Property LastGrossPerfFeePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LastGrossPerfFeePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastGrossPerfFeePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, like HWM. Fractions are lost by VB conversion before the value reaches the
            ''' row.
            ''' </summary>
            Public Property LastHWM As Integer
                Get
                    Return GetValue(Of Integer)("LastHWM")
                End Get
                Set(ByVal value As Integer)
                    Me("LastHWM") = value
                End Set
            End Property

            Public Property LastRedeemPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LastRedeemPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastRedeemPrice") = value
                End Set
            End Property

            Public Property LastValuePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LastValuePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastValuePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer column alongside the Decimal LastValuePrice. A value written here is a whole
            ''' number, never a copy of the price.
            ''' </summary>
            Public Property LastValuePrice12D As Integer
                Get
                    Return GetValue(Of Integer)("LastValuePrice12D")
                End Get
                Set(ByVal value As Integer)
                    Me("LastValuePrice12D") = value
                End Set
            End Property

            ''' <summary>
            ''' The only String column in this table.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property RedeemPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("RedeemPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("RedeemPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's name for DateTime, so this matches the DateTime column in the
            ''' constructor.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            Public Property ValuePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("ValuePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValuePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, like LastValuePrice12D. It is held separately from the Decimal ValuePrice.
            ''' </summary>
            Public Property ValuePrice12D As Integer
                Get
                    Return GetValue(Of Integer)("ValuePrice12D")
                End Get
                Set(ByVal value As Integer)
                    Me("ValuePrice12D") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
