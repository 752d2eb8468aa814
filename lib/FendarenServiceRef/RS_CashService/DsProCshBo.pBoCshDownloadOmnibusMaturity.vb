' Stand-in for the pBoCshDownloadOmnibusMaturity table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshDownloadOmnibusMaturityDataTable
            Inherits FendarenDataTable(Of pBoCshDownloadOmnibusMaturityRow)

            Public Sub New()
                ' Declares eight columns, each with a matching typed property below. SettFlag is
                ' declared Int32, the same type as the Integer property; TranIncome, TranYTM and
                ' UnitFaceValue are Decimal.
                MyBase.New("pBoCshDownloadOmnibusMaturity", "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qStockCode", GetType(String), "SettFlag", GetType(Int32), "SettleGroup", GetType(String), "TranIncome", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' The cast works only when the base table's NewRow creates a
            ''' pBoCshDownloadOmnibusMaturityRow. The returned row is detached and needs Rows.Add to
            ''' join the table.
            ''' </summary>
            Public Function NewpBoCshDownloadOmnibusMaturityRow() As pBoCshDownloadOmnibusMaturityRow
                Return CType(NewRow(), pBoCshDownloadOmnibusMaturityRow)
            End Function
        End Class

        Public Class pBoCshDownloadOmnibusMaturityRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so callers obtain rows through
            ''' NewpBoCshDownloadOmnibusMaturityRow, since DataRowBuilder cannot be created outside
            ''' System.Data.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' qCPCode, qEventTrxID and qStockCode are String keys, read and written by their exact
            ''' column names.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' SettFlag is stored as an integer, not as a string flag. The setter accepts any
            ''' Integer, for example 0, 1 or -1, with no range check here.
            ''' </summary>
            Public Property SettFlag As Integer
                Get
                    Return GetValue(Of Integer)("SettFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("SettFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleGroup has the same column name and String type as on FoCshPositionTrnRow.
            ''' </summary>
            Public Property SettleGroup As String
                Get
                    Return GetValue(Of String)("SettleGroup")
                End Get
                Set(ByVal value As String)
                    Me("SettleGroup") = value
                End Set
            End Property

            ''' <summary>
            ''' TranIncome, TranYTM and UnitFaceValue are Decimal, so a product such as
            ''' UnitFaceValue 100 times TranYTM 0.035 gives exactly 3.500, with no binary rounding.
            ''' </summary>
            Public Property TranIncome As Decimal
                Get
                    Return GetValue(Of Decimal)("TranIncome")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranIncome") = value
                End Set
            End Property

            Public Property TranYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("TranYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranYTM") = value
                End Set
            End Property

            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
