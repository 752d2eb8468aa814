' Stand-in for the sp_GetPlacementandProposeDeal table of the typed dataset DsProCshFo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Table class for sp_GetPlacementandProposeDeal rows. Its 13 columns are a subset of
        ''' FoCshProposeTrn's by name, though not always with the same type.
        ''' </summary>
        Public Class sp_GetPlacementandProposeDealDataTable
            Inherits FendarenDataTable(Of sp_GetPlacementandProposeDealRow)

            Public Sub New()
                ' The table name is followed by 13 name and type pairs. The row properties below
                ' use these exact strings, so a column rename must be made in the property too.
                MyBase.New("sp_GetPlacementandProposeDeal", "FaceValue", GetType(Decimal), "MaturityDate", GetType(DateTime), "qCPCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Rate", GetType(Decimal), "Remarks", GetType(String), "SettCurrency", GetType(String), "Tenor", GetType(Decimal), "TradeDate", GetType(DateTime), "Uploaded", GetType(String), "ValueDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Returns a detached row with this table's columns, and the CType throws
            ''' InvalidCastException if the base table builds another row type. The table has no Add
            ''' helper, so the row joins the table only through Rows.Add.
            ''' </summary>
            Public Function Newsp_GetPlacementandProposeDealRow() As sp_GetPlacementandProposeDealRow
                Return CType(NewRow(), sp_GetPlacementandProposeDealRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed view over one row. Each property reads through GetValue and writes through the
        ''' inherited indexer, with no caching.
        ''' </summary>
        Public Class sp_GetPlacementandProposeDealRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' FaceValue is Decimal here but Double in FoCshProposeTrn. Copying from there to here
            ''' needs CDec under Option Strict On; copying the other way widens implicitly.
            ''' </summary>
            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is Visual Basic's name for System.DateTime, so this property matches the
            ''' GetType(DateTime) column. The same holds for TradeDate and ValueDate.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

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

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Rate is Decimal, as in FoCshProposeTrn, so it copies across with no conversion.
            ''' </summary>
            Public Property Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("Rate") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is Decimal, as in FoCshProposeTrn.
            ''' </summary>
            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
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
            ''' Uploaded is a String column, so tests against it are text comparisons.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property

            Public Property ValueDate As Date
                Get
                    ' A write through the indexer on an Unchanged row sets its state to Modified.
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
