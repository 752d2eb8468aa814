' Stand-in for the aaAAAMngExtMapCashCPPdf table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class aaAAAMngExtMapCashCPPdfDataTable
            Inherits FendarenDataTable(Of aaAAAMngExtMapCashCPPdfRow)

            Public Sub New()
                ' Seven columns, all String except KeyInDate; every column has a matching typed
                ' property on aaAAAMngExtMapCashCPPdfRow.
                MyBase.New("aaAAAMngExtMapCashCPPdf", "BBGTicker", GetType(String), "FullCPName", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qExtMgrCPCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewaaAAAMngExtMapCashCPPdfRow() As aaAAAMngExtMapCashCPPdfRow
                ' No Add helper exists for this table, so the returned row stays detached until it
                ' is passed to Rows.Add.
                Return CType(NewRow(), aaAAAMngExtMapCashCPPdfRow)
            End Function
        End Class

        Public Class aaAAAMngExtMapCashCPPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend and taking a DataRowBuilder, so rows come from the table's NewRow rather than
            ''' from outside callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BBGTicker As String
                Get
                    Return GetValue(Of String)("BBGTicker")
                End Get
                Set(ByVal value As String)
                    Me("BBGTicker") = value
                End Set
            End Property

            Public Property FullCPName As String
                Get
                    Return GetValue(Of String)("FullCPName")
                End Get
                Set(ByVal value As String)
                    Me("FullCPName") = value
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

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    ' qCPCode and qExtMgrCPCode are distinct String columns; writing one does not
                    ' touch the other.
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qExtMgrCPCode As String
                Get
                    Return GetValue(Of String)("qExtMgrCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qExtMgrCPCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    ' As in every setter here, the column name is resolved at run time, so
                    ' renaming the column in the constructor without changing this string throws
                    ' ArgumentException on use.
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
